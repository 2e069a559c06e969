<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodesavanjeRubrika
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
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tlbObracunDazbina As Logistic.Controls.ToolBarEx
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents cmbPostupak As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPosaoPodvrsta As System.Windows.Forms.ComboBox
    Friend WithEvents lblPostupak As System.Windows.Forms.Label
    Friend WithEvents lblPodvrsta As System.Windows.Forms.Label
    Friend WithEvents lblVrstaPosla As System.Windows.Forms.Label
    Friend WithEvents cmbPosaoVrsta As System.Windows.Forms.ComboBox
    Friend WithEvents Line127 As Logistic.Controls.Line
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtgPostupak As Logistic.Controls.DataGridEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdDazbine As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdOpcije As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents TTip As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPodesavanjeRubrika))
        Me.Line2 = New Logistic.Controls.Line
        Me.Label4 = New System.Windows.Forms.Label
        Me.tlbObracunDazbina = New Logistic.Controls.ToolBarEx
        Me.cmdOpcije = New Logistic.Controls.ToolbarButtonEx
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdDazbine = New Logistic.Controls.ToolbarButtonEx
        Me.Line1 = New Logistic.Controls.Line
        Me.cmbPostupak = New System.Windows.Forms.ComboBox
        Me.cmbPosaoPodvrsta = New System.Windows.Forms.ComboBox
        Me.lblPostupak = New System.Windows.Forms.Label
        Me.lblPodvrsta = New System.Windows.Forms.Label
        Me.lblVrstaPosla = New System.Windows.Forms.Label
        Me.cmbPosaoVrsta = New System.Windows.Forms.ComboBox
        Me.Line127 = New Logistic.Controls.Line
        Me.Label206 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtgPostupak = New Logistic.Controls.DataGridEx
        Me.Line3 = New Logistic.Controls.Line
        Me.Line4 = New Logistic.Controls.Line
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlbObracunDazbina.SuspendLayout()
        CType(Me.dtgPostupak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 541)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(634, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 16
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 543)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(634, 23)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "(Enter) Opcije    (F9) Snimi    (Esc) Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlbObracunDazbina
        '
        Me.tlbObracunDazbina.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbObracunDazbina.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.tlbObracunDazbina.Buttons.Add(Me.cmdOpcije)
        Me.tlbObracunDazbina.Buttons.Add(Me.cmdSnimi)
        Me.tlbObracunDazbina.Buttons.Add(Me.Separator1)
        Me.tlbObracunDazbina.Buttons.Add(Me.cmdDazbine)
        Me.tlbObracunDazbina.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbObracunDazbina.Controls.Add(Me.cmdOpcije)
        Me.tlbObracunDazbina.Controls.Add(Me.cmdSnimi)
        Me.tlbObracunDazbina.Controls.Add(Me.Separator1)
        Me.tlbObracunDazbina.Controls.Add(Me.cmdDazbine)
        Me.tlbObracunDazbina.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbObracunDazbina.Image = Nothing
        Me.tlbObracunDazbina.LineColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbObracunDazbina.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbObracunDazbina.Location = New System.Drawing.Point(0, 0)
        Me.tlbObracunDazbina.Name = "tlbObracunDazbina"
        Me.tlbObracunDazbina.Size = New System.Drawing.Size(634, 58)
        Me.tlbObracunDazbina.TabIndex = 154
        '
        'cmdOpcije
        '
        Me.cmdOpcije.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdOpcije.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdOpcije.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdOpcije.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdOpcije.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOpcije.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdOpcije.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOpcije.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOpcije.ForeColor2 = System.Drawing.Color.White
        Me.cmdOpcije.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOpcije.Icon = CType(resources.GetObject("cmdOpcije.Icon"), System.Drawing.Icon)
        Me.cmdOpcije.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdOpcije.Image = CType(resources.GetObject("cmdOpcije.Image"), System.Drawing.Image)
        Me.cmdOpcije.Location = New System.Drawing.Point(0, 0)
        Me.cmdOpcije.Name = "cmdOpcije"
        Me.cmdOpcije.Pushed = False
        Me.cmdOpcije.Size = New System.Drawing.Size(52, 56)
        Me.cmdOpcije.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdOpcije.TabIndex = 0
        Me.cmdOpcije.TabStop = False
        Me.cmdOpcije.Text = "Opcije"
        Me.TTip.SetToolTip(Me.cmdOpcije, "Opcije za izabranu rubriku.")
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
        Me.cmdSnimi.Location = New System.Drawing.Point(52, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdSnimi.TabIndex = 1
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        Me.TTip.SetToolTip(Me.cmdSnimi, "Snimi podešavanja.")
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
        Me.Separator1.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Image = Nothing
        Me.Separator1.Location = New System.Drawing.Point(104, 0)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Pushed = False
        Me.Separator1.Size = New System.Drawing.Size(4, 56)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator1.TabIndex = 3
        Me.Separator1.TabStop = False
        '
        'cmdDazbine
        '
        Me.cmdDazbine.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdDazbine.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdDazbine.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdDazbine.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.cmdDazbine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDazbine.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdDazbine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDazbine.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDazbine.ForeColor2 = System.Drawing.Color.White
        Me.cmdDazbine.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDazbine.Icon = CType(resources.GetObject("cmdDazbine.Icon"), System.Drawing.Icon)
        Me.cmdDazbine.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdDazbine.Image = CType(resources.GetObject("cmdDazbine.Image"), System.Drawing.Image)
        Me.cmdDazbine.Location = New System.Drawing.Point(108, 0)
        Me.cmdDazbine.Name = "cmdDazbine"
        Me.cmdDazbine.Pushed = False
        Me.cmdDazbine.Size = New System.Drawing.Size(52, 56)
        Me.cmdDazbine.Style = Logistic.Controls.ButtonStyle.PushButton
        Me.cmdDazbine.TabIndex = 2
        Me.cmdDazbine.TabStop = False
        Me.cmdDazbine.Text = "Dažbine"
        Me.TTip.SetToolTip(Me.cmdDazbine, "Unos podešavanja obračunvanja dažbina za izabrani postupak.")
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line1.ForeColor = System.Drawing.Color.White
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 58)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(634, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 156
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'cmbPostupak
        '
        Me.cmbPostupak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPostupak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPostupak.Location = New System.Drawing.Point(76, 130)
        Me.cmbPostupak.Name = "cmbPostupak"
        Me.cmbPostupak.Size = New System.Drawing.Size(556, 22)
        Me.cmbPostupak.TabIndex = 5
        Me.TTip.SetToolTip(Me.cmbPostupak, "Postupak.")
        '
        'cmbPosaoPodvrsta
        '
        Me.cmbPosaoPodvrsta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPosaoPodvrsta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosaoPodvrsta.Location = New System.Drawing.Point(76, 106)
        Me.cmbPosaoPodvrsta.Name = "cmbPosaoPodvrsta"
        Me.cmbPosaoPodvrsta.Size = New System.Drawing.Size(268, 22)
        Me.cmbPosaoPodvrsta.TabIndex = 4
        Me.TTip.SetToolTip(Me.cmbPosaoPodvrsta, "Podvrsta.")
        '
        'lblPostupak
        '
        Me.lblPostupak.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblPostupak.Location = New System.Drawing.Point(4, 134)
        Me.lblPostupak.Name = "lblPostupak"
        Me.lblPostupak.Size = New System.Drawing.Size(70, 18)
        Me.lblPostupak.TabIndex = 0
        Me.lblPostupak.Text = "Postupak:"
        Me.lblPostupak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPodvrsta
        '
        Me.lblPodvrsta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblPodvrsta.Location = New System.Drawing.Point(4, 110)
        Me.lblPodvrsta.Name = "lblPodvrsta"
        Me.lblPodvrsta.Size = New System.Drawing.Size(70, 18)
        Me.lblPodvrsta.TabIndex = 0
        Me.lblPodvrsta.Text = "Podvrsta:"
        Me.lblPodvrsta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVrstaPosla
        '
        Me.lblVrstaPosla.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblVrstaPosla.Location = New System.Drawing.Point(4, 86)
        Me.lblVrstaPosla.Name = "lblVrstaPosla"
        Me.lblVrstaPosla.Size = New System.Drawing.Size(70, 18)
        Me.lblVrstaPosla.TabIndex = 1
        Me.lblVrstaPosla.Text = "Vrsta posla:"
        Me.lblVrstaPosla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbPosaoVrsta
        '
        Me.cmbPosaoVrsta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPosaoVrsta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosaoVrsta.Location = New System.Drawing.Point(76, 82)
        Me.cmbPosaoVrsta.Name = "cmbPosaoVrsta"
        Me.cmbPosaoVrsta.Size = New System.Drawing.Size(268, 22)
        Me.cmbPosaoVrsta.TabIndex = 3
        Me.TTip.SetToolTip(Me.cmbPosaoVrsta, "Vrsta posla.")
        '
        'Line127
        '
        Me.Line127.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line127.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line127.Horizontalna = True
        Me.Line127.Location = New System.Drawing.Point(2, 78)
        Me.Line127.Name = "Line127"
        Me.Line127.Sirina = 1
        Me.Line127.Size = New System.Drawing.Size(630, 1)
        Me.Line127.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line127.TabIndex = 19
        Me.Line127.TabStop = False
        Me.Line127.Text = "Line1"
        '
        'Label206
        '
        Me.Label206.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label206.Location = New System.Drawing.Point(2, 62)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(120, 14)
        Me.Label206.TabIndex = 12
        Me.Label206.Text = "DOKUMENT"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(2, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "RUBRIKE"
        '
        'dtgPostupak
        '
        Me.dtgPostupak.AllowNavigation = False
        Me.dtgPostupak.AllowSorting = False
        Me.dtgPostupak.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgPostupak.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgPostupak.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgPostupak.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgPostupak.CaptionVisible = False
        Me.dtgPostupak.DataMember = ""
        Me.dtgPostupak.FlatMode = True
        Me.dtgPostupak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPostupak.ForeColor = System.Drawing.Color.Black
        Me.dtgPostupak.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPostupak.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgPostupak.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgPostupak.LinkColor = System.Drawing.Color.White
        Me.dtgPostupak.Location = New System.Drawing.Point(0, 178)
        Me.dtgPostupak.Name = "dtgPostupak"
        Me.dtgPostupak.ParentRowsVisible = False
        Me.dtgPostupak.PreferredRowHeight = 20
        Me.dtgPostupak.RowHeadersVisible = False
        Me.dtgPostupak.RowHeaderWidth = 0
        Me.dtgPostupak.Size = New System.Drawing.Size(632, 362)
        Me.dtgPostupak.TabIndex = 158
        Me.dtgPostupak.TabStop = False
        '
        'Line3
        '
        Me.Line3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 154)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(630, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 19
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Line4
        '
        Me.Line4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line4.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(2, 176)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(630, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 19
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'frmPodesavanjeRubrika
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(634, 566)
        Me.Controls.Add(Me.dtgPostupak)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.tlbObracunDazbina)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label206)
        Me.Controls.Add(Me.Line127)
        Me.Controls.Add(Me.cmbPosaoVrsta)
        Me.Controls.Add(Me.lblVrstaPosla)
        Me.Controls.Add(Me.lblPodvrsta)
        Me.Controls.Add(Me.lblPostupak)
        Me.Controls.Add(Me.cmbPosaoPodvrsta)
        Me.Controls.Add(Me.cmbPostupak)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line4)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPodesavanjeRubrika"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PODEŠAVANJE RUBRIKA ZA OBRASCE"
        Me.tlbObracunDazbina.ResumeLayout(False)
        CType(Me.dtgPostupak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
