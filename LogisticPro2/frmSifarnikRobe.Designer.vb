<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSifarnikRobe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tlbAdresar As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdNovi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzbor As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents txtSifra As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKontrola As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdExport As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dtgvSifarnik As System.Windows.Forms.DataGridView
    Friend WithEvents txtTarifa As Logistic.Controls.TextBoxEx

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSifarnikRobe))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tlbAdresar = New Logistic.Controls.ToolBarEx()
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzbor = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdKontrola = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdExport = New Logistic.Controls.ToolbarButtonEx()
        Me.Line1 = New Logistic.Controls.Line()
        Me.txtSifra = New Logistic.Controls.TextBoxEx()
        Me.txtNaziv = New Logistic.Controls.TextBoxEx()
        Me.txtTarifa = New Logistic.Controls.TextBoxEx()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.dtgvSifarnik = New System.Windows.Forms.DataGridView()
        Me.tlbAdresar.SuspendLayout()
        CType(Me.dtgvSifarnik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlbAdresar
        '
        Me.tlbAdresar.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbAdresar.Buttons.Add(Me.cmdNovi)
        Me.tlbAdresar.Buttons.Add(Me.cmdSnimi)
        Me.tlbAdresar.Buttons.Add(Me.cmdBrisi)
        Me.tlbAdresar.Buttons.Add(Me.Separator1)
        Me.tlbAdresar.Buttons.Add(Me.cmdIzbor)
        Me.tlbAdresar.Buttons.Add(Me.Separator2)
        Me.tlbAdresar.Buttons.Add(Me.cmdKontrola)
        Me.tlbAdresar.Buttons.Add(Me.cmdExport)
        Me.tlbAdresar.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbAdresar.Controls.Add(Me.cmdNovi)
        Me.tlbAdresar.Controls.Add(Me.cmdSnimi)
        Me.tlbAdresar.Controls.Add(Me.cmdBrisi)
        Me.tlbAdresar.Controls.Add(Me.Separator1)
        Me.tlbAdresar.Controls.Add(Me.cmdIzbor)
        Me.tlbAdresar.Controls.Add(Me.Separator2)
        Me.tlbAdresar.Controls.Add(Me.cmdKontrola)
        Me.tlbAdresar.Controls.Add(Me.cmdExport)
        Me.tlbAdresar.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbAdresar.Image = Nothing
        Me.tlbAdresar.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbAdresar.Location = New System.Drawing.Point(0, 0)
        Me.tlbAdresar.Name = "tlbAdresar"
        Me.tlbAdresar.Size = New System.Drawing.Size(794, 58)
        Me.tlbAdresar.TabIndex = 27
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
        Me.cmdNovi.TabIndex = 0
        Me.cmdNovi.TabStop = False
        Me.cmdNovi.Text = "Novi"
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
        Me.cmdSnimi.Location = New System.Drawing.Point(52, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.TabIndex = 1
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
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
        Me.cmdBrisi.TabIndex = 4
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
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
        Me.cmdIzbor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdIzbor.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzbor.TabIndex = 7
        Me.cmdIzbor.TabStop = False
        Me.cmdIzbor.Text = "Izbor"
        '
        'Separator2
        '
        Me.Separator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator2.BorderColor = System.Drawing.Color.Empty
        Me.Separator2.ClickColor = System.Drawing.Color.Empty
        Me.Separator2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator2.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator2.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator2.HoverColor = System.Drawing.Color.Empty
        Me.Separator2.Icon = Nothing
        Me.Separator2.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Image = Nothing
        Me.Separator2.Location = New System.Drawing.Point(212, 0)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Pushed = False
        Me.Separator2.Size = New System.Drawing.Size(4, 56)
        Me.Separator2.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator2.TabIndex = 10
        Me.Separator2.TabStop = False
        Me.Separator2.Text = "ToolbarButtonEx3"
        '
        'cmdKontrola
        '
        Me.cmdKontrola.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdKontrola.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdKontrola.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdKontrola.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdKontrola.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKontrola.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdKontrola.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdKontrola.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdKontrola.ForeColor2 = System.Drawing.Color.White
        Me.cmdKontrola.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdKontrola.Icon = Nothing
        Me.cmdKontrola.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdKontrola.Image = CType(resources.GetObject("cmdKontrola.Image"), System.Drawing.Image)
        Me.cmdKontrola.Location = New System.Drawing.Point(216, 0)
        Me.cmdKontrola.Name = "cmdKontrola"
        Me.cmdKontrola.Pushed = False
        Me.cmdKontrola.Size = New System.Drawing.Size(52, 56)
        Me.cmdKontrola.TabIndex = 8
        Me.cmdKontrola.TabStop = False
        Me.cmdKontrola.Text = "Kontrola"
        Me.ToolTip1.SetToolTip(Me.cmdKontrola, "Kontrola podataka iz šifarnika roba")
        '
        'cmdExport
        '
        Me.cmdExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdExport.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdExport.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdExport.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExport.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdExport.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdExport.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdExport.ForeColor2 = System.Drawing.Color.White
        Me.cmdExport.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdExport.Icon = Nothing
        Me.cmdExport.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdExport.Image = CType(resources.GetObject("cmdExport.Image"), System.Drawing.Image)
        Me.cmdExport.Location = New System.Drawing.Point(268, 0)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Pushed = False
        Me.cmdExport.Size = New System.Drawing.Size(52, 56)
        Me.cmdExport.TabIndex = 9
        Me.cmdExport.TabStop = False
        Me.cmdExport.Text = "Izvezi"
        Me.ToolTip1.SetToolTip(Me.cmdExport, "Izvezi podatke u fajl")
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(-8, 376)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(820, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 38
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'txtSifra
        '
        Me.txtSifra.AcceptsEnter = False
        Me.txtSifra.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtSifra.BackColor = System.Drawing.SystemColors.Window
        Me.txtSifra.Blokirano = False
        Me.txtSifra.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifra.BojaGreska = System.Drawing.Color.Red
        Me.txtSifra.BrojDecimala = 0
        Me.txtSifra.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtSifra.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSifra.Greska = False
        Me.txtSifra.Location = New System.Drawing.Point(84, 380)
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.NumberOnly = False
        Me.txtSifra.SelectOnEnter = False
        Me.txtSifra.Size = New System.Drawing.Size(100, 22)
        Me.txtSifra.TabIndex = 2
        Me.txtSifra.TotalnoBlokirano = False
        Me.txtSifra.UseFocusColor = True
        '
        'txtNaziv
        '
        Me.txtNaziv.AcceptsEnter = False
        Me.txtNaziv.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaziv.Blokirano = False
        Me.txtNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtNaziv.BrojDecimala = 0
        Me.txtNaziv.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaziv.Greska = False
        Me.txtNaziv.Location = New System.Drawing.Point(186, 380)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.NumberOnly = False
        Me.txtNaziv.SelectOnEnter = False
        Me.txtNaziv.Size = New System.Drawing.Size(133, 22)
        Me.txtNaziv.TabIndex = 3
        Me.txtNaziv.TotalnoBlokirano = False
        Me.txtNaziv.UseFocusColor = True
        '
        'txtTarifa
        '
        Me.txtTarifa.AcceptsEnter = False
        Me.txtTarifa.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtTarifa.BackColor = System.Drawing.SystemColors.Window
        Me.txtTarifa.Blokirano = False
        Me.txtTarifa.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTarifa.BojaGreska = System.Drawing.Color.Red
        Me.txtTarifa.BrojDecimala = 0
        Me.txtTarifa.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtTarifa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifa.Greska = False
        Me.txtTarifa.Location = New System.Drawing.Point(322, 380)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.NumberOnly = False
        Me.txtTarifa.SelectOnEnter = False
        Me.txtTarifa.Size = New System.Drawing.Size(136, 22)
        Me.txtTarifa.TabIndex = 4
        Me.txtTarifa.TotalnoBlokirano = False
        Me.txtTarifa.UseFocusColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 405)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(794, 23)
        Me.lblStatus.TabIndex = 34
        Me.lblStatus.Text = "(F7) Novi    (F8) - Briši    (F4) - Šifarnik,Tarifa    (F6) - Stavka    (Enter) - Izbor    (E" & _
            "sc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 403)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(794, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 39
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'dtgvSifarnik
        '
        Me.dtgvSifarnik.AllowUserToAddRows = False
        Me.dtgvSifarnik.AllowUserToDeleteRows = False
        Me.dtgvSifarnik.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvSifarnik.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgvSifarnik.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvSifarnik.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dtgvSifarnik.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvSifarnik.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvSifarnik.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dtgvSifarnik.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvSifarnik.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgvSifarnik.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvSifarnik.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtgvSifarnik.EnableHeadersVisualStyles = False
        Me.dtgvSifarnik.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvSifarnik.Location = New System.Drawing.Point(0, 59)
        Me.dtgvSifarnik.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.dtgvSifarnik.Name = "dtgvSifarnik"
        Me.dtgvSifarnik.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgvSifarnik.RowHeadersWidth = 30
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvSifarnik.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dtgvSifarnik.Size = New System.Drawing.Size(794, 317)
        Me.dtgvSifarnik.TabIndex = 40
        Me.dtgvSifarnik.VirtualMode = True
        '
        'frmSifarnikRobe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 428)
        Me.Controls.Add(Me.dtgvSifarnik)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.txtSifra)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.txtTarifa)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.tlbAdresar)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSifarnikRobe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ŠIFARNIK ROBE"
        Me.tlbAdresar.ResumeLayout(False)
        CType(Me.dtgvSifarnik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
