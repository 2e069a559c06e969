<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPromenaLozinke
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

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStaraLozinka As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNovaLozinka As System.Windows.Forms.TextBox
    Friend WithEvents txtPotvrdaLozinke As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlDatumInterval As Logistic.Controls.PanelEx
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPromenaLozinke))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStaraLozinka = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNovaLozinka = New System.Windows.Forms.TextBox()
        Me.txtPotvrdaLozinke = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlDatumInterval = New Logistic.Controls.PanelEx()
        Me.cmdOk = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.pnlDatumInterval.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(4, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 26)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Stara lozinka:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'txtStaraLozinka
        '
        Me.txtStaraLozinka.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtStaraLozinka.Location = New System.Drawing.Point(142, 10)
        Me.txtStaraLozinka.MaxLength = 20
        Me.txtStaraLozinka.Name = "txtStaraLozinka"
        Me.txtStaraLozinka.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtStaraLozinka.Size = New System.Drawing.Size(222, 26)
        Me.txtStaraLozinka.TabIndex = 5
        Me.txtStaraLozinka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtStaraLozinka.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(4, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 26)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Nova lozinka:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNovaLozinka
        '
        Me.txtNovaLozinka.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNovaLozinka.Location = New System.Drawing.Point(142, 40)
        Me.txtNovaLozinka.MaxLength = 20
        Me.txtNovaLozinka.Name = "txtNovaLozinka"
        Me.txtNovaLozinka.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNovaLozinka.Size = New System.Drawing.Size(222, 26)
        Me.txtNovaLozinka.TabIndex = 6
        Me.txtNovaLozinka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPotvrdaLozinke
        '
        Me.txtPotvrdaLozinke.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPotvrdaLozinke.Location = New System.Drawing.Point(142, 70)
        Me.txtPotvrdaLozinke.MaxLength = 20
        Me.txtPotvrdaLozinke.Name = "txtPotvrdaLozinke"
        Me.txtPotvrdaLozinke.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPotvrdaLozinke.Size = New System.Drawing.Size(222, 26)
        Me.txtPotvrdaLozinke.TabIndex = 7
        Me.txtPotvrdaLozinke.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(4, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 26)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Potvrda lozinke:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlDatumInterval
        '
        Me.pnlDatumInterval.BackColor = System.Drawing.Color.AliceBlue
        Me.pnlDatumInterval.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.pnlDatumInterval.BackgroundImage = CType(resources.GetObject("pnlDatumInterval.BackgroundImage"), System.Drawing.Image)
        Me.pnlDatumInterval.BorderColor = System.Drawing.Color.Gray
        Me.pnlDatumInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDatumInterval.BorderWidth = 2
        Me.pnlDatumInterval.Controls.Add(Me.Label2)
        Me.pnlDatumInterval.Controls.Add(Me.txtStaraLozinka)
        Me.pnlDatumInterval.Controls.Add(Me.Label4)
        Me.pnlDatumInterval.Controls.Add(Me.txtNovaLozinka)
        Me.pnlDatumInterval.Controls.Add(Me.txtPotvrdaLozinke)
        Me.pnlDatumInterval.Controls.Add(Me.Label5)
        Me.pnlDatumInterval.Curvature = 4
        Me.pnlDatumInterval.GradientMode = Logistic.Controls.LinearGradientMode.Vertical
        Me.pnlDatumInterval.Location = New System.Drawing.Point(3, 4)
        Me.pnlDatumInterval.Name = "pnlDatumInterval"
        Me.pnlDatumInterval.Size = New System.Drawing.Size(368, 108)
        Me.pnlDatumInterval.TabIndex = 11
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
        Me.cmdOk.Location = New System.Drawing.Point(210, 116)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(78, 26)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.NetAqua2007
        Me.cmdOk.TabIndex = 12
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(292, 116)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 26)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.NetAqua2007
        Me.cmdIzlaz.TabIndex = 13
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPromenaLozinke
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(374, 146)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.pnlDatumInterval)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPromenaLozinke"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LOZINKA ERP"
        Me.pnlDatumInterval.ResumeLayout(False)
        Me.pnlDatumInterval.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
