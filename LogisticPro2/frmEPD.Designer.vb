<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEPD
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEPD))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tlbEPD = New Logistic.Controls.ToolBarEx()
        Me.cmdLogIn = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdLogOut = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdCert = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdPosalji = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStop = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdLozinka = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdLicenca = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzvestaj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator3 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdObrisi = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator4 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdOtvori = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator5 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdKorisnik = New Logistic.Controls.ToolbarButtonEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.MenuItemExtender = New Logistic.Controls.SpecialMenuProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblAgent = New System.Windows.Forms.Label()
        Me.dtgvEPDStandard = New System.Windows.Forms.DataGridView()
        Me.cmnuEPD = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuKontrolaEPD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProslediEPD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResetEPD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOtvori = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabEPD = New System.Windows.Forms.TabControl()
        Me.tabpgEPD = New System.Windows.Forms.TabPage()
        Me.tabpgEPDCert = New System.Windows.Forms.TabPage()
        Me.dtgvEPDCert = New System.Windows.Forms.DataGridView()
        Me.tlbEPD.SuspendLayout()
        CType(Me.dtgvEPDStandard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuEPD.SuspendLayout()
        Me.tabEPD.SuspendLayout()
        Me.tabpgEPD.SuspendLayout()
        Me.tabpgEPDCert.SuspendLayout()
        CType(Me.dtgvEPDCert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlbEPD
        '
        Me.tlbEPD.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbEPD.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.tlbEPD.Buttons.Add(Me.cmdLogIn)
        Me.tlbEPD.Buttons.Add(Me.cmdLogOut)
        Me.tlbEPD.Buttons.Add(Me.cmdCert)
        Me.tlbEPD.Buttons.Add(Me.Separator1)
        Me.tlbEPD.Buttons.Add(Me.cmdPosalji)
        Me.tlbEPD.Buttons.Add(Me.cmdStop)
        Me.tlbEPD.Buttons.Add(Me.Separator2)
        Me.tlbEPD.Buttons.Add(Me.cmdLozinka)
        Me.tlbEPD.Buttons.Add(Me.cmdLicenca)
        Me.tlbEPD.Buttons.Add(Me.cmdIzvestaj)
        Me.tlbEPD.Buttons.Add(Me.Separator3)
        Me.tlbEPD.Buttons.Add(Me.cmdObrisi)
        Me.tlbEPD.Buttons.Add(Me.Separator4)
        Me.tlbEPD.Buttons.Add(Me.cmdOtvori)
        Me.tlbEPD.Buttons.Add(Me.Separator5)
        Me.tlbEPD.Buttons.Add(Me.cmdKorisnik)
        Me.tlbEPD.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbEPD.Controls.Add(Me.cmdLogIn)
        Me.tlbEPD.Controls.Add(Me.cmdLogOut)
        Me.tlbEPD.Controls.Add(Me.cmdCert)
        Me.tlbEPD.Controls.Add(Me.Separator1)
        Me.tlbEPD.Controls.Add(Me.cmdPosalji)
        Me.tlbEPD.Controls.Add(Me.cmdStop)
        Me.tlbEPD.Controls.Add(Me.Separator2)
        Me.tlbEPD.Controls.Add(Me.cmdLozinka)
        Me.tlbEPD.Controls.Add(Me.cmdLicenca)
        Me.tlbEPD.Controls.Add(Me.cmdIzvestaj)
        Me.tlbEPD.Controls.Add(Me.Separator3)
        Me.tlbEPD.Controls.Add(Me.cmdObrisi)
        Me.tlbEPD.Controls.Add(Me.Separator4)
        Me.tlbEPD.Controls.Add(Me.cmdOtvori)
        Me.tlbEPD.Controls.Add(Me.Separator5)
        Me.tlbEPD.Controls.Add(Me.cmdKorisnik)
        Me.tlbEPD.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbEPD.Image = CType(resources.GetObject("tlbEPD.Image"), System.Drawing.Image)
        Me.tlbEPD.LineColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbEPD.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbEPD.Location = New System.Drawing.Point(0, 0)
        Me.tlbEPD.Name = "tlbEPD"
        Me.tlbEPD.Size = New System.Drawing.Size(914, 58)
        Me.tlbEPD.TabIndex = 27
        '
        'cmdLogIn
        '
        Me.cmdLogIn.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdLogIn.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdLogIn.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdLogIn.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdLogIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLogIn.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdLogIn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdLogIn.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdLogIn.ForeColor2 = System.Drawing.Color.White
        Me.cmdLogIn.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdLogIn.Icon = CType(resources.GetObject("cmdLogIn.Icon"), System.Drawing.Icon)
        Me.cmdLogIn.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdLogIn.Image = CType(resources.GetObject("cmdLogIn.Image"), System.Drawing.Image)
        Me.cmdLogIn.Location = New System.Drawing.Point(0, 0)
        Me.cmdLogIn.Name = "cmdLogIn"
        Me.cmdLogIn.Pushed = False
        Me.cmdLogIn.Size = New System.Drawing.Size(52, 56)
        Me.cmdLogIn.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdLogIn.TabIndex = 4
        Me.cmdLogIn.TabStop = False
        Me.cmdLogIn.Text = "Uloguj"
        Me.ToolTip1.SetToolTip(Me.cmdLogIn, "Ulogujte se na sistem EPD.")
        '
        'cmdLogOut
        '
        Me.cmdLogOut.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdLogOut.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdLogOut.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdLogOut.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdLogOut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLogOut.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdLogOut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdLogOut.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdLogOut.ForeColor2 = System.Drawing.Color.White
        Me.cmdLogOut.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdLogOut.Icon = CType(resources.GetObject("cmdLogOut.Icon"), System.Drawing.Icon)
        Me.cmdLogOut.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdLogOut.Image = CType(resources.GetObject("cmdLogOut.Image"), System.Drawing.Image)
        Me.cmdLogOut.Location = New System.Drawing.Point(52, 0)
        Me.cmdLogOut.Name = "cmdLogOut"
        Me.cmdLogOut.Pushed = False
        Me.cmdLogOut.Size = New System.Drawing.Size(52, 56)
        Me.cmdLogOut.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdLogOut.TabIndex = 3
        Me.cmdLogOut.TabStop = False
        Me.cmdLogOut.Text = "Izloguj"
        Me.ToolTip1.SetToolTip(Me.cmdLogOut, "Izlogujte se iz sistema EPD.")
        '
        'cmdCert
        '
        Me.cmdCert.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdCert.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdCert.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdCert.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdCert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCert.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdCert.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdCert.ForeColor2 = System.Drawing.Color.White
        Me.cmdCert.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdCert.Icon = Nothing
        Me.cmdCert.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdCert.Image = CType(resources.GetObject("cmdCert.Image"), System.Drawing.Image)
        Me.cmdCert.Location = New System.Drawing.Point(104, 0)
        Me.cmdCert.Name = "cmdCert"
        Me.cmdCert.Pushed = False
        Me.cmdCert.Size = New System.Drawing.Size(52, 56)
        Me.cmdCert.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdCert.TabIndex = 16
        Me.cmdCert.TabStop = False
        Me.cmdCert.Text = "Sertifikat"
        Me.ToolTip1.SetToolTip(Me.cmdCert, "Izaberite sertifikat.")
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator1.ForeColor2 = System.Drawing.Color.White
        Me.Separator1.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator1.Icon = Nothing
        Me.Separator1.IconSize = New System.Drawing.Size(38, 38)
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
        'cmdPosalji
        '
        Me.cmdPosalji.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdPosalji.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdPosalji.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdPosalji.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdPosalji.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPosalji.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdPosalji.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPosalji.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPosalji.ForeColor2 = System.Drawing.Color.White
        Me.cmdPosalji.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPosalji.Icon = CType(resources.GetObject("cmdPosalji.Icon"), System.Drawing.Icon)
        Me.cmdPosalji.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdPosalji.Image = CType(resources.GetObject("cmdPosalji.Image"), System.Drawing.Image)
        Me.cmdPosalji.Location = New System.Drawing.Point(160, 0)
        Me.cmdPosalji.Name = "cmdPosalji"
        Me.cmdPosalji.Pushed = False
        Me.cmdPosalji.Size = New System.Drawing.Size(52, 56)
        Me.cmdPosalji.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdPosalji.TabIndex = 1
        Me.cmdPosalji.TabStop = False
        Me.cmdPosalji.Text = "Pošalji"
        Me.ToolTip1.SetToolTip(Me.cmdPosalji, "Pošaljite dokumentaciju.")
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdStop.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdStop.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStop.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStop.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdStop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStop.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStop.ForeColor2 = System.Drawing.Color.White
        Me.cmdStop.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStop.Icon = CType(resources.GetObject("cmdStop.Icon"), System.Drawing.Icon)
        Me.cmdStop.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStop.Image = CType(resources.GetObject("cmdStop.Image"), System.Drawing.Image)
        Me.cmdStop.Location = New System.Drawing.Point(212, 0)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Pushed = False
        Me.cmdStop.Size = New System.Drawing.Size(52, 56)
        Me.cmdStop.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdStop.TabIndex = 8
        Me.cmdStop.TabStop = False
        Me.cmdStop.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.cmdStop, "Zaustavite prenos podataka.")
        '
        'Separator2
        '
        Me.Separator2.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator2.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator2.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator2.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.Separator2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator2.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator2.ForeColor2 = System.Drawing.Color.White
        Me.Separator2.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator2.Icon = Nothing
        Me.Separator2.IconSize = New System.Drawing.Size(38, 38)
        Me.Separator2.Image = Nothing
        Me.Separator2.Location = New System.Drawing.Point(264, 0)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Pushed = False
        Me.Separator2.Size = New System.Drawing.Size(4, 56)
        Me.Separator2.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator2.TabIndex = 5
        Me.Separator2.TabStop = False
        Me.Separator2.Text = "ToolbarButtonEx1"
        '
        'cmdLozinka
        '
        Me.cmdLozinka.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdLozinka.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdLozinka.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdLozinka.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdLozinka.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLozinka.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdLozinka.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdLozinka.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdLozinka.ForeColor2 = System.Drawing.Color.White
        Me.cmdLozinka.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdLozinka.Icon = CType(resources.GetObject("cmdLozinka.Icon"), System.Drawing.Icon)
        Me.cmdLozinka.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdLozinka.Image = CType(resources.GetObject("cmdLozinka.Image"), System.Drawing.Image)
        Me.cmdLozinka.Location = New System.Drawing.Point(268, 0)
        Me.cmdLozinka.Name = "cmdLozinka"
        Me.cmdLozinka.Pushed = False
        Me.cmdLozinka.Size = New System.Drawing.Size(52, 56)
        Me.cmdLozinka.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdLozinka.TabIndex = 6
        Me.cmdLozinka.TabStop = False
        Me.cmdLozinka.Text = "Lozinka"
        Me.ToolTip1.SetToolTip(Me.cmdLozinka, "Promenite lozinku za EPD.")
        '
        'cmdLicenca
        '
        Me.cmdLicenca.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdLicenca.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdLicenca.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdLicenca.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdLicenca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLicenca.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdLicenca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdLicenca.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdLicenca.ForeColor2 = System.Drawing.Color.White
        Me.cmdLicenca.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdLicenca.Icon = CType(resources.GetObject("cmdLicenca.Icon"), System.Drawing.Icon)
        Me.cmdLicenca.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdLicenca.Image = CType(resources.GetObject("cmdLicenca.Image"), System.Drawing.Image)
        Me.cmdLicenca.Location = New System.Drawing.Point(320, 0)
        Me.cmdLicenca.Name = "cmdLicenca"
        Me.cmdLicenca.Pushed = False
        Me.cmdLicenca.Size = New System.Drawing.Size(52, 56)
        Me.cmdLicenca.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdLicenca.TabIndex = 7
        Me.cmdLicenca.TabStop = False
        Me.cmdLicenca.Text = "Licenca"
        Me.cmdLicenca.Visible = False
        '
        'cmdIzvestaj
        '
        Me.cmdIzvestaj.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdIzvestaj.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdIzvestaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzvestaj.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdIzvestaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzvestaj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIzvestaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdIzvestaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzvestaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdIzvestaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzvestaj.Icon = CType(resources.GetObject("cmdIzvestaj.Icon"), System.Drawing.Icon)
        Me.cmdIzvestaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzvestaj.Image = CType(resources.GetObject("cmdIzvestaj.Image"), System.Drawing.Image)
        Me.cmdIzvestaj.Location = New System.Drawing.Point(372, 0)
        Me.cmdIzvestaj.Name = "cmdIzvestaj"
        Me.cmdIzvestaj.Pushed = False
        Me.cmdIzvestaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzvestaj.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdIzvestaj.TabIndex = 9
        Me.cmdIzvestaj.TabStop = False
        Me.cmdIzvestaj.Text = "Izveštaj"
        Me.ToolTip1.SetToolTip(Me.cmdIzvestaj, "Pregledajte izvešataj za dokumentaciju koju ste poslali.")
        '
        'Separator3
        '
        Me.Separator3.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator3.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator3.BorderColor = System.Drawing.Color.Empty
        Me.Separator3.ClickColor = System.Drawing.Color.Empty
        Me.Separator3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator3.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator3.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator3.HoverColor = System.Drawing.Color.Empty
        Me.Separator3.Icon = Nothing
        Me.Separator3.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator3.Image = Nothing
        Me.Separator3.Location = New System.Drawing.Point(424, 0)
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Pushed = False
        Me.Separator3.Size = New System.Drawing.Size(4, 56)
        Me.Separator3.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator3.TabIndex = 10
        Me.Separator3.TabStop = False
        Me.Separator3.Text = "ToolbarButtonEx1"
        Me.Separator3.Visible = False
        '
        'cmdObrisi
        '
        Me.cmdObrisi.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdObrisi.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdObrisi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdObrisi.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdObrisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdObrisi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdObrisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdObrisi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdObrisi.ForeColor2 = System.Drawing.Color.White
        Me.cmdObrisi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdObrisi.Icon = Nothing
        Me.cmdObrisi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdObrisi.Image = CType(resources.GetObject("cmdObrisi.Image"), System.Drawing.Image)
        Me.cmdObrisi.Location = New System.Drawing.Point(428, 0)
        Me.cmdObrisi.Name = "cmdObrisi"
        Me.cmdObrisi.Pushed = False
        Me.cmdObrisi.Size = New System.Drawing.Size(52, 56)
        Me.cmdObrisi.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdObrisi.TabIndex = 11
        Me.cmdObrisi.TabStop = False
        Me.cmdObrisi.Text = "Briši"
        Me.cmdObrisi.Visible = False
        '
        'Separator4
        '
        Me.Separator4.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator4.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator4.BorderColor = System.Drawing.Color.Empty
        Me.Separator4.ClickColor = System.Drawing.Color.Empty
        Me.Separator4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator4.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator4.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator4.HoverColor = System.Drawing.Color.Empty
        Me.Separator4.Icon = Nothing
        Me.Separator4.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator4.Image = Nothing
        Me.Separator4.Location = New System.Drawing.Point(480, 0)
        Me.Separator4.Name = "Separator4"
        Me.Separator4.Pushed = False
        Me.Separator4.Size = New System.Drawing.Size(4, 56)
        Me.Separator4.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator4.TabIndex = 13
        Me.Separator4.TabStop = False
        Me.Separator4.Text = "ToolbarButtonEx1"
        '
        'cmdOtvori
        '
        Me.cmdOtvori.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdOtvori.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdOtvori.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdOtvori.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdOtvori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOtvori.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdOtvori.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOtvori.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOtvori.ForeColor2 = System.Drawing.Color.White
        Me.cmdOtvori.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOtvori.Icon = Nothing
        Me.cmdOtvori.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdOtvori.Image = CType(resources.GetObject("cmdOtvori.Image"), System.Drawing.Image)
        Me.cmdOtvori.Location = New System.Drawing.Point(484, 0)
        Me.cmdOtvori.Name = "cmdOtvori"
        Me.cmdOtvori.Pushed = False
        Me.cmdOtvori.Size = New System.Drawing.Size(52, 56)
        Me.cmdOtvori.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdOtvori.TabIndex = 12
        Me.cmdOtvori.TabStop = False
        Me.cmdOtvori.Text = "Otvori"
        Me.ToolTip1.SetToolTip(Me.cmdOtvori, "Otvorite dokument.")
        '
        'Separator5
        '
        Me.Separator5.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Separator5.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.Separator5.BorderColor = System.Drawing.Color.Empty
        Me.Separator5.ClickColor = System.Drawing.Color.Empty
        Me.Separator5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator5.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator5.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator5.HoverColor = System.Drawing.Color.Empty
        Me.Separator5.Icon = Nothing
        Me.Separator5.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator5.Image = Nothing
        Me.Separator5.Location = New System.Drawing.Point(536, 0)
        Me.Separator5.Name = "Separator5"
        Me.Separator5.Pushed = False
        Me.Separator5.Size = New System.Drawing.Size(4, 56)
        Me.Separator5.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator5.TabIndex = 14
        Me.Separator5.TabStop = False
        '
        'cmdKorisnik
        '
        Me.cmdKorisnik.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdKorisnik.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdKorisnik.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdKorisnik.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdKorisnik.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKorisnik.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdKorisnik.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKorisnik.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdKorisnik.ForeColor2 = System.Drawing.Color.White
        Me.cmdKorisnik.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdKorisnik.Icon = Nothing
        Me.cmdKorisnik.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdKorisnik.Image = CType(resources.GetObject("cmdKorisnik.Image"), System.Drawing.Image)
        Me.cmdKorisnik.Location = New System.Drawing.Point(540, 0)
        Me.cmdKorisnik.Name = "cmdKorisnik"
        Me.cmdKorisnik.Pushed = False
        Me.cmdKorisnik.Size = New System.Drawing.Size(52, 56)
        Me.cmdKorisnik.Style = Logistic.Controls.ButtonStyle.ToggleButton
        Me.cmdKorisnik.TabIndex = 15
        Me.cmdKorisnik.TabStop = False
        Me.cmdKorisnik.Text = "Korisnik"
        Me.ToolTip1.SetToolTip(Me.cmdKorisnik, "Izaberite da li želite da šaljete svu ili samo svoju dokumentaciju.")
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 466)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(914, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 31
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 468)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(914, 23)
        Me.lblStatus.TabIndex = 30
        Me.lblStatus.Text = "(Enter) Izveštaj   (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.Maroon
        Me.lblInfo.Location = New System.Drawing.Point(2, 429)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(910, 34)
        Me.lblInfo.TabIndex = 33
        Me.lblInfo.Text = "Prenos podataka u toku..."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInfo.Visible = False
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 427)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(910, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 34
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'MenuItemExtender
        '
        Me.MenuItemExtender.BandGradientDark = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.MenuItemExtender.BandGradientLight = System.Drawing.Color.FromArgb(195, 218, 249)
        Me.MenuItemExtender.BorderColor = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.MenuItemExtender.HotLightGradientDark = System.Drawing.Color.FromArgb(255, 214, 154)
        Me.MenuItemExtender.HotLightGradientLight = System.Drawing.Color.FromArgb(255, 244, 204)
        Me.MenuItemExtender.ItemGradientDark = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.MenuItemExtender.ItemGradientLight = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.MenuItemExtender.OwnerForm = Nothing
        '
        'lblAgent
        '
        Me.lblAgent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAgent.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.lblAgent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblAgent.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblAgent.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAgent.Location = New System.Drawing.Point(2, 471)
        Me.lblAgent.Name = "lblAgent"
        Me.lblAgent.Size = New System.Drawing.Size(370, 20)
        Me.lblAgent.TabIndex = 35
        '
        'dtgvEPDStandard
        '
        Me.dtgvEPDStandard.AllowUserToAddRows = False
        Me.dtgvEPDStandard.AllowUserToDeleteRows = False
        Me.dtgvEPDStandard.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvEPDStandard.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgvEPDStandard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvEPDStandard.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvEPDStandard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvEPDStandard.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dtgvEPDStandard.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvEPDStandard.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgvEPDStandard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgvEPDStandard.ContextMenuStrip = Me.cmnuEPD
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvEPDStandard.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtgvEPDStandard.EnableHeadersVisualStyles = False
        Me.dtgvEPDStandard.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvEPDStandard.Location = New System.Drawing.Point(0, 1)
        Me.dtgvEPDStandard.Name = "dtgvEPDStandard"
        Me.dtgvEPDStandard.ReadOnly = True
        Me.dtgvEPDStandard.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgvEPDStandard.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvEPDStandard.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dtgvEPDStandard.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgvEPDStandard.Size = New System.Drawing.Size(902, 335)
        Me.dtgvEPDStandard.TabIndex = 36
        '
        'cmnuEPD
        '
        Me.cmnuEPD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKontrolaEPD, Me.mnuProslediEPD, Me.mnuResetEPD, Me.ToolStripMenuItem1, Me.mnuOtvori})
        Me.cmnuEPD.Name = "ContextMenuStrip1"
        Me.cmnuEPD.Size = New System.Drawing.Size(198, 98)
        '
        'mnuKontrolaEPD
        '
        Me.mnuKontrolaEPD.Name = "mnuKontrolaEPD"
        Me.mnuKontrolaEPD.Size = New System.Drawing.Size(197, 22)
        Me.mnuKontrolaEPD.Text = "Označi za kontrolu"
        '
        'mnuProslediEPD
        '
        Me.mnuProslediEPD.Name = "mnuProslediEPD"
        Me.mnuProslediEPD.Size = New System.Drawing.Size(197, 22)
        Me.mnuProslediEPD.Text = "Označi za prosleđivanje"
        '
        'mnuResetEPD
        '
        Me.mnuResetEPD.Name = "mnuResetEPD"
        Me.mnuResetEPD.Size = New System.Drawing.Size(197, 22)
        Me.mnuResetEPD.Text = "Resetuj EPD status"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(194, 6)
        '
        'mnuOtvori
        '
        Me.mnuOtvori.Name = "mnuOtvori"
        Me.mnuOtvori.Size = New System.Drawing.Size(197, 22)
        Me.mnuOtvori.Text = "Otvori dokument"
        '
        'tabEPD
        '
        Me.tabEPD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabEPD.Controls.Add(Me.tabpgEPD)
        Me.tabEPD.Controls.Add(Me.tabpgEPDCert)
        Me.tabEPD.Location = New System.Drawing.Point(2, 62)
        Me.tabEPD.Name = "tabEPD"
        Me.tabEPD.SelectedIndex = 0
        Me.tabEPD.Size = New System.Drawing.Size(910, 364)
        Me.tabEPD.TabIndex = 37
        '
        'tabpgEPD
        '
        Me.tabpgEPD.Controls.Add(Me.dtgvEPDStandard)
        Me.tabpgEPD.Location = New System.Drawing.Point(4, 23)
        Me.tabpgEPD.Name = "tabpgEPD"
        Me.tabpgEPD.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpgEPD.Size = New System.Drawing.Size(902, 337)
        Me.tabpgEPD.TabIndex = 0
        Me.tabpgEPD.Text = "EPD"
        Me.tabpgEPD.UseVisualStyleBackColor = True
        '
        'tabpgEPDCert
        '
        Me.tabpgEPDCert.Controls.Add(Me.dtgvEPDCert)
        Me.tabpgEPDCert.Location = New System.Drawing.Point(4, 22)
        Me.tabpgEPDCert.Name = "tabpgEPDCert"
        Me.tabpgEPDCert.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpgEPDCert.Size = New System.Drawing.Size(902, 338)
        Me.tabpgEPDCert.TabIndex = 1
        Me.tabpgEPDCert.Text = "ELEKTRONSKI POTPISANI DOKUMENTI"
        Me.tabpgEPDCert.UseVisualStyleBackColor = True
        '
        'dtgvEPDCert
        '
        Me.dtgvEPDCert.AllowUserToAddRows = False
        Me.dtgvEPDCert.AllowUserToDeleteRows = False
        Me.dtgvEPDCert.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvEPDCert.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dtgvEPDCert.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvEPDCert.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvEPDCert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvEPDCert.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dtgvEPDCert.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvEPDCert.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dtgvEPDCert.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgvEPDCert.ContextMenuStrip = Me.cmnuEPD
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvEPDCert.DefaultCellStyle = DataGridViewCellStyle7
        Me.dtgvEPDCert.EnableHeadersVisualStyles = False
        Me.dtgvEPDCert.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvEPDCert.Location = New System.Drawing.Point(0, 1)
        Me.dtgvEPDCert.Name = "dtgvEPDCert"
        Me.dtgvEPDCert.ReadOnly = True
        Me.dtgvEPDCert.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgvEPDCert.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvEPDCert.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dtgvEPDCert.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgvEPDCert.Size = New System.Drawing.Size(899, 332)
        Me.dtgvEPDCert.TabIndex = 37
        '
        'frmEPD
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(914, 491)
        Me.Controls.Add(Me.tabEPD)
        Me.Controls.Add(Me.lblAgent)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.tlbEPD)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmEPD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EPD"
        Me.tlbEPD.ResumeLayout(False)
        CType(Me.dtgvEPDStandard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuEPD.ResumeLayout(False)
        Me.tabEPD.ResumeLayout(False)
        Me.tabpgEPD.ResumeLayout(False)
        Me.tabpgEPDCert.ResumeLayout(False)
        CType(Me.dtgvEPDCert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdLogIn As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdLogOut As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdPosalji As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents tlbEPD As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdLozinka As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdLicenca As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStop As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzvestaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Separator3 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdObrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents MenuItemExtender As Logistic.Controls.SpecialMenuProvider
    Friend WithEvents cmdOtvori As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator4 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator5 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKorisnik As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dtgvEPDStandard As System.Windows.Forms.DataGridView
    Friend WithEvents tabEPD As System.Windows.Forms.TabControl
    Friend WithEvents tabpgEPD As System.Windows.Forms.TabPage
    Friend WithEvents tabpgEPDCert As System.Windows.Forms.TabPage
    Friend WithEvents dtgvEPDCert As System.Windows.Forms.DataGridView
    Friend WithEvents cmnuEPD As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuKontrolaEPD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProslediEPD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetEPD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOtvori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdCert As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents lblAgent As System.Windows.Forms.Label
End Class
