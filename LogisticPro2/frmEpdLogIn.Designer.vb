<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEPDLogIn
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtKorisnickoIme As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlDatumInterval As Logistic.Controls.PanelEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLozinka As System.Windows.Forms.TextBox
    Friend WithEvents txtPIB As System.Windows.Forms.TextBox
    Friend WithEvents txtBrojAgenta As System.Windows.Forms.TextBox
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEPDLogIn))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtKorisnickoIme = New System.Windows.Forms.TextBox
        Me.txtLozinka = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPIB = New System.Windows.Forms.TextBox
        Me.txtBrojAgenta = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlDatumInterval = New Logistic.Controls.PanelEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmdOk = New Logistic.Controls.ButtonEx
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.pnlDatumInterval.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(4, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 26)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Korisničko ime:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKorisnickoIme
        '
        Me.txtKorisnickoIme.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKorisnickoIme.Location = New System.Drawing.Point(128, 58)
        Me.txtKorisnickoIme.MaxLength = 20
        Me.txtKorisnickoIme.Name = "txtKorisnickoIme"
        Me.txtKorisnickoIme.Size = New System.Drawing.Size(222, 26)
        Me.txtKorisnickoIme.TabIndex = 1
        Me.txtKorisnickoIme.Text = ""
        Me.txtKorisnickoIme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLozinka
        '
        Me.txtLozinka.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLozinka.Location = New System.Drawing.Point(128, 88)
        Me.txtLozinka.MaxLength = 20
        Me.txtLozinka.Name = "txtLozinka"
        Me.txtLozinka.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLozinka.Size = New System.Drawing.Size(222, 26)
        Me.txtLozinka.TabIndex = 2
        Me.txtLozinka.Text = ""
        Me.txtLozinka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(4, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 26)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Lozinka:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(4, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 26)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "PIB:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPIB
        '
        Me.txtPIB.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPIB.Location = New System.Drawing.Point(128, 118)
        Me.txtPIB.MaxLength = 20
        Me.txtPIB.Name = "txtPIB"
        Me.txtPIB.Size = New System.Drawing.Size(222, 26)
        Me.txtPIB.TabIndex = 3
        Me.txtPIB.Text = ""
        Me.txtPIB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBrojAgenta
        '
        Me.txtBrojAgenta.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojAgenta.Location = New System.Drawing.Point(128, 148)
        Me.txtBrojAgenta.MaxLength = 20
        Me.txtBrojAgenta.Name = "txtBrojAgenta"
        Me.txtBrojAgenta.Size = New System.Drawing.Size(222, 26)
        Me.txtBrojAgenta.TabIndex = 4
        Me.txtBrojAgenta.Text = ""
        Me.txtBrojAgenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(4, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 26)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Broj agenta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlDatumInterval
        '
        Me.pnlDatumInterval.BackColor = System.Drawing.Color.AliceBlue
        Me.pnlDatumInterval.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.pnlDatumInterval.BackgroundImage = CType(resources.GetObject("pnlDatumInterval.BackgroundImage"), System.Drawing.Image)
        Me.pnlDatumInterval.BorderColor = System.Drawing.Color.Gray
        Me.pnlDatumInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDatumInterval.BorderWidth = 2
        Me.pnlDatumInterval.Controls.Add(Me.Label7)
        Me.pnlDatumInterval.Controls.Add(Me.txtPIB)
        Me.pnlDatumInterval.Controls.Add(Me.Label3)
        Me.pnlDatumInterval.Controls.Add(Me.Label2)
        Me.pnlDatumInterval.Controls.Add(Me.txtLozinka)
        Me.pnlDatumInterval.Controls.Add(Me.txtKorisnickoIme)
        Me.pnlDatumInterval.Controls.Add(Me.Label1)
        Me.pnlDatumInterval.Controls.Add(Me.Label4)
        Me.pnlDatumInterval.Controls.Add(Me.txtBrojAgenta)
        Me.pnlDatumInterval.Curvature = 4
        Me.pnlDatumInterval.GradientMode = Logistic.Controls.LinearGradientMode.Horizontal
        Me.pnlDatumInterval.Location = New System.Drawing.Point(2, 2)
        Me.pnlDatumInterval.Name = "pnlDatumInterval"
        Me.pnlDatumInterval.Size = New System.Drawing.Size(356, 182)
        Me.pnlDatumInterval.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label7.Location = New System.Drawing.Point(134, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(206, 46)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Unesite korisničko ime i lozinku za prijavljivanje na EPD sistem Uprave Carina."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdOk.Location = New System.Drawing.Point(196, 188)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(78, 26)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdOk.TabIndex = 7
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(278, 188)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 26)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzlaz.TabIndex = 8
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmEPDLogIn
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(360, 218)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.pnlDatumInterval)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEPDLogIn"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EPD Prijava"
        Me.pnlDatumInterval.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
