<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPostupakDazbineOpcije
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
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSifra As System.Windows.Forms.Label
    Friend WithEvents lblNazivDazbine As System.Windows.Forms.Label
    Friend WithEvents chkObracunavaSe As System.Windows.Forms.CheckBox
    Friend WithEvents chkVrsta As System.Windows.Forms.CheckBox
    Friend WithEvents chkOsnovica As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopa As System.Windows.Forms.CheckBox
    Friend WithEvents chkIznos As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrvo As System.Windows.Forms.CheckBox
    Friend WithEvents txtIznos As Logistic.Controls.TextBoxEx

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPostupakDazbineOpcije))
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line3 = New Logistic.Controls.Line()
        Me.chkObracunavaSe = New System.Windows.Forms.CheckBox()
        Me.chkVrsta = New System.Windows.Forms.CheckBox()
        Me.chkOsnovica = New System.Windows.Forms.CheckBox()
        Me.chkStopa = New System.Windows.Forms.CheckBox()
        Me.chkIznos = New System.Windows.Forms.CheckBox()
        Me.Line4 = New Logistic.Controls.Line()
        Me.txtIznos = New Logistic.Controls.TextBoxEx()
        Me.cmdOk = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSifra = New System.Windows.Forms.Label()
        Me.lblNazivDazbine = New System.Windows.Forms.Label()
        Me.chkPrvo = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 278)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(340, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 163
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(0, 280)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 20)
        Me.Label1.TabIndex = 162
        Me.Label1.Text = "(Enter) - Ok   (Esc) - Izlaz"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label211
        '
        Me.Label211.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label211.Location = New System.Drawing.Point(42, 224)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(164, 22)
        Me.Label211.TabIndex = 280
        Me.Label211.Text = "Iznos dažbine:"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 80)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(336, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 288
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 214)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(336, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 288
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'chkObracunavaSe
        '
        Me.chkObracunavaSe.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkObracunavaSe.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkObracunavaSe.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkObracunavaSe.Location = New System.Drawing.Point(36, 86)
        Me.chkObracunavaSe.Name = "chkObracunavaSe"
        Me.chkObracunavaSe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkObracunavaSe.Size = New System.Drawing.Size(256, 16)
        Me.chkObracunavaSe.TabIndex = 289
        Me.chkObracunavaSe.Text = "Dažbina se obračunava"
        '
        'chkVrsta
        '
        Me.chkVrsta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkVrsta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkVrsta.Location = New System.Drawing.Point(36, 108)
        Me.chkVrsta.Name = "chkVrsta"
        Me.chkVrsta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVrsta.Size = New System.Drawing.Size(256, 16)
        Me.chkVrsta.TabIndex = 289
        Me.chkVrsta.Text = "Upisuje se vrsta dažbine"
        '
        'chkOsnovica
        '
        Me.chkOsnovica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkOsnovica.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkOsnovica.Location = New System.Drawing.Point(36, 130)
        Me.chkOsnovica.Name = "chkOsnovica"
        Me.chkOsnovica.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOsnovica.Size = New System.Drawing.Size(256, 16)
        Me.chkOsnovica.TabIndex = 289
        Me.chkOsnovica.Text = "Upisuje se osnovica dažbine"
        '
        'chkStopa
        '
        Me.chkStopa.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkStopa.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkStopa.Location = New System.Drawing.Point(36, 152)
        Me.chkStopa.Name = "chkStopa"
        Me.chkStopa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkStopa.Size = New System.Drawing.Size(256, 16)
        Me.chkStopa.TabIndex = 289
        Me.chkStopa.Text = "Upisuje se stopa dažbine"
        '
        'chkIznos
        '
        Me.chkIznos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkIznos.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkIznos.Location = New System.Drawing.Point(36, 174)
        Me.chkIznos.Name = "chkIznos"
        Me.chkIznos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIznos.Size = New System.Drawing.Size(256, 16)
        Me.chkIznos.TabIndex = 289
        Me.chkIznos.Text = "Upisuje se iznos dažbine"
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(2, 246)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(336, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 288
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'txtIznos
        '
        Me.txtIznos.AcceptsEnter = False
        Me.txtIznos.BackColor = System.Drawing.SystemColors.Window
        Me.txtIznos.Blokirano = False
        Me.txtIznos.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtIznos.BrojDecimala = 0
        Me.txtIznos.FocusColor = System.Drawing.SystemColors.Window
        Me.txtIznos.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIznos.Location = New System.Drawing.Point(208, 218)
        Me.txtIznos.Name = "txtIznos"
        Me.txtIznos.NumberOnly = True
        Me.txtIznos.SelectOnEnter = False
        Me.txtIznos.Size = New System.Drawing.Size(130, 26)
        Me.txtIznos.TabIndex = 290
        Me.txtIznos.Text = ""
        Me.txtIznos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIznos.TotalnoBlokirano = False
        Me.txtIznos.UseFocusColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOk.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOk.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOk.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOk.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOk.Curvature = 4
        Me.cmdOk.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOk.DropDownMenu = Nothing
        Me.cmdOk.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOk.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdOk.Icon = Nothing
        Me.cmdOk.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOk.Location = New System.Drawing.Point(196, 252)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(70, 24)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Redovitost
        Me.cmdOk.TabIndex = 312
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdIzlaz
        '
        Me.cmdIzlaz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzlaz.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdIzlaz.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdIzlaz.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdIzlaz.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdIzlaz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdIzlaz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzlaz.Curvature = 4
        Me.cmdIzlaz.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdIzlaz.DropDownMenu = Nothing
        Me.cmdIzlaz.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzlaz.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdIzlaz.Icon = Nothing
        Me.cmdIzlaz.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdIzlaz.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdIzlaz.Location = New System.Drawing.Point(268, 252)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Redovitost
        Me.cmdIzlaz.TabIndex = 311
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(2, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 280
        Me.Label2.Text = "Šifra dažbine:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(2, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 280
        Me.Label3.Text = "Naziv dažbine:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSifra
        '
        Me.lblSifra.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSifra.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblSifra.Location = New System.Drawing.Point(88, 2)
        Me.lblSifra.Name = "lblSifra"
        Me.lblSifra.Size = New System.Drawing.Size(246, 16)
        Me.lblSifra.TabIndex = 280
        '
        'lblNazivDazbine
        '
        Me.lblNazivDazbine.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNazivDazbine.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNazivDazbine.Location = New System.Drawing.Point(88, 22)
        Me.lblNazivDazbine.Name = "lblNazivDazbine"
        Me.lblNazivDazbine.Size = New System.Drawing.Size(246, 52)
        Me.lblNazivDazbine.TabIndex = 280
        '
        'chkPrvo
        '
        Me.chkPrvo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkPrvo.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkPrvo.Location = New System.Drawing.Point(36, 196)
        Me.chkPrvo.Name = "chkPrvo"
        Me.chkPrvo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPrvo.Size = New System.Drawing.Size(302, 16)
        Me.chkPrvo.TabIndex = 289
        Me.chkPrvo.Text = "Dažbina se upisuje samo kod prvog naimenovanja"
        '
        'frmPostupakDazbineOpcije
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(340, 300)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.txtIznos)
        Me.Controls.Add(Me.chkObracunavaSe)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label211)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.chkVrsta)
        Me.Controls.Add(Me.chkOsnovica)
        Me.Controls.Add(Me.chkStopa)
        Me.Controls.Add(Me.chkIznos)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSifra)
        Me.Controls.Add(Me.lblNazivDazbine)
        Me.Controls.Add(Me.chkPrvo)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPostupakDazbineOpcije"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "OPCIJE"
        Me.ResumeLayout(False)

    End Sub
End Class
