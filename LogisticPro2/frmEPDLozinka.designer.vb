<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEPDLozinka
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
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents pnlDatumInterval As Logistic.Controls.PanelEx
    Friend WithEvents txtPIB As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStaraLozinka As System.Windows.Forms.TextBox
    Friend WithEvents txtKorisnickoIme As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNovaLozinka As System.Windows.Forms.TextBox
    Friend WithEvents txtPotvrdaLozinke As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEPDLozinka))
        Me.cmdOk = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.pnlDatumInterval = New Logistic.Controls.PanelEx()
        Me.txtPIB = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStaraLozinka = New System.Windows.Forms.TextBox()
        Me.txtKorisnickoIme = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNovaLozinka = New System.Windows.Forms.TextBox()
        Me.txtPotvrdaLozinke = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlDatumInterval.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.cmdOk.Location = New System.Drawing.Point(208, 174)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(78, 26)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Rectangle
        Me.cmdOk.TabIndex = 10
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdIzlaz
        '
        Me.cmdIzlaz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(290, 174)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 26)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Rectangle
        Me.cmdIzlaz.TabIndex = 11
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDatumInterval
        '
        Me.pnlDatumInterval.BackColor = System.Drawing.Color.AliceBlue
        Me.pnlDatumInterval.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.pnlDatumInterval.BackgroundImage = CType(resources.GetObject("pnlDatumInterval.BackgroundImage"), System.Drawing.Image)
        Me.pnlDatumInterval.BorderColor = System.Drawing.Color.Gray
        Me.pnlDatumInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDatumInterval.BorderWidth = 2
        Me.pnlDatumInterval.Controls.Add(Me.txtPIB)
        Me.pnlDatumInterval.Controls.Add(Me.Label3)
        Me.pnlDatumInterval.Controls.Add(Me.Label2)
        Me.pnlDatumInterval.Controls.Add(Me.txtStaraLozinka)
        Me.pnlDatumInterval.Controls.Add(Me.txtKorisnickoIme)
        Me.pnlDatumInterval.Controls.Add(Me.Label1)
        Me.pnlDatumInterval.Controls.Add(Me.Label4)
        Me.pnlDatumInterval.Controls.Add(Me.txtNovaLozinka)
        Me.pnlDatumInterval.Controls.Add(Me.txtPotvrdaLozinke)
        Me.pnlDatumInterval.Controls.Add(Me.Label5)
        Me.pnlDatumInterval.Curvature = 4
        Me.pnlDatumInterval.GradientMode = Logistic.Controls.LinearGradientMode.Vertical
        Me.pnlDatumInterval.Location = New System.Drawing.Point(2, 4)
        Me.pnlDatumInterval.Name = "pnlDatumInterval"
        Me.pnlDatumInterval.Size = New System.Drawing.Size(368, 164)
        Me.pnlDatumInterval.TabIndex = 8
        '
        'txtPIB
        '
        Me.txtPIB.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPIB.Location = New System.Drawing.Point(140, 130)
        Me.txtPIB.MaxLength = 20
        Me.txtPIB.Name = "txtPIB"
        Me.txtPIB.Size = New System.Drawing.Size(222, 26)
        Me.txtPIB.TabIndex = 5
        Me.txtPIB.Text = ""
        Me.txtPIB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(4, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 26)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "PIB:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(4, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 26)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Stara lozinka:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStaraLozinka
        '
        Me.txtStaraLozinka.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStaraLozinka.Location = New System.Drawing.Point(140, 40)
        Me.txtStaraLozinka.MaxLength = 20
        Me.txtStaraLozinka.Name = "txtStaraLozinka"
        Me.txtStaraLozinka.Size = New System.Drawing.Size(222, 26)
        Me.txtStaraLozinka.TabIndex = 2
        Me.txtStaraLozinka.Text = ""
        Me.txtStaraLozinka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKorisnickoIme
        '
        Me.txtKorisnickoIme.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKorisnickoIme.Location = New System.Drawing.Point(140, 10)
        Me.txtKorisnickoIme.MaxLength = 20
        Me.txtKorisnickoIme.Name = "txtKorisnickoIme"
        Me.txtKorisnickoIme.Size = New System.Drawing.Size(222, 26)
        Me.txtKorisnickoIme.TabIndex = 1
        Me.txtKorisnickoIme.Text = ""
        Me.txtKorisnickoIme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 26)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Korisničko ime:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(4, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 26)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Nova lozinka:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNovaLozinka
        '
        Me.txtNovaLozinka.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNovaLozinka.Location = New System.Drawing.Point(140, 70)
        Me.txtNovaLozinka.MaxLength = 20
        Me.txtNovaLozinka.Name = "txtNovaLozinka"
        Me.txtNovaLozinka.Size = New System.Drawing.Size(222, 26)
        Me.txtNovaLozinka.TabIndex = 3
        Me.txtNovaLozinka.Text = ""
        Me.txtNovaLozinka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPotvrdaLozinke
        '
        Me.txtPotvrdaLozinke.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPotvrdaLozinke.Location = New System.Drawing.Point(140, 100)
        Me.txtPotvrdaLozinke.MaxLength = 20
        Me.txtPotvrdaLozinke.Name = "txtPotvrdaLozinke"
        Me.txtPotvrdaLozinke.Size = New System.Drawing.Size(222, 26)
        Me.txtPotvrdaLozinke.TabIndex = 4
        Me.txtPotvrdaLozinke.Text = ""
        Me.txtPotvrdaLozinke.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(4, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 26)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Potvrda lozinke:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmEPDLozinka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(372, 206)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.pnlDatumInterval)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEPDLozinka"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EPD - Promena lozinke"
        Me.pnlDatumInterval.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
