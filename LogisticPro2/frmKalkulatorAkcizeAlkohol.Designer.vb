<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKalkulatorAkcizeAlkohol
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
    Friend WithEvents txtKolicina As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPakovanje As Logistic.Controls.TextBoxEx
    Friend WithEvents txtAklohol As Logistic.Controls.TextBoxEx
    Friend WithEvents txtIznosAkcize As Logistic.Controls.TextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKalkulatorAkcizeAlkohol))
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.txtKolicina = New Logistic.Controls.TextBoxEx()
        Me.txtPakovanje = New Logistic.Controls.TextBoxEx()
        Me.txtAklohol = New Logistic.Controls.TextBoxEx()
        Me.txtIznosAkcize = New Logistic.Controls.TextBoxEx()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 102)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(287, 20)
        Me.lblStatus.TabIndex = 33
        Me.lblStatus.Text = "(Enter) Potvrdi   (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(8, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 22)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Količina (kom):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(8, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 22)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Pakovanje (LT):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(8, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 22)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Alkohol %:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(8, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 22)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Količina alkohola:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 100)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(287, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 34
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'txtKolicina
        '
        Me.txtKolicina.AcceptsEnter = False
        Me.txtKolicina.BackColor = System.Drawing.Color.White
        Me.txtKolicina.Blokirano = False
        Me.txtKolicina.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKolicina.BojaGreska = System.Drawing.Color.Red
        Me.txtKolicina.BrojDecimala = 0
        Me.txtKolicina.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtKolicina.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolicina.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKolicina.Greska = False
        Me.txtKolicina.Location = New System.Drawing.Point(130, 2)
        Me.txtKolicina.MaxLength = 18
        Me.txtKolicina.Name = "txtKolicina"
        Me.txtKolicina.NumberOnly = True
        Me.txtKolicina.SelectOnEnter = True
        Me.txtKolicina.Size = New System.Drawing.Size(155, 22)
        Me.txtKolicina.TabIndex = 2
        Me.txtKolicina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKolicina.TotalnoBlokirano = False
        Me.txtKolicina.UseFocusColor = True
        '
        'txtPakovanje
        '
        Me.txtPakovanje.AcceptsEnter = False
        Me.txtPakovanje.BackColor = System.Drawing.Color.White
        Me.txtPakovanje.Blokirano = False
        Me.txtPakovanje.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPakovanje.BojaGreska = System.Drawing.Color.Red
        Me.txtPakovanje.BrojDecimala = 2
        Me.txtPakovanje.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtPakovanje.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPakovanje.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPakovanje.Greska = False
        Me.txtPakovanje.Location = New System.Drawing.Point(130, 26)
        Me.txtPakovanje.MaxLength = 9
        Me.txtPakovanje.Name = "txtPakovanje"
        Me.txtPakovanje.NumberOnly = True
        Me.txtPakovanje.SelectOnEnter = True
        Me.txtPakovanje.Size = New System.Drawing.Size(155, 22)
        Me.txtPakovanje.TabIndex = 3
        Me.txtPakovanje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPakovanje.TotalnoBlokirano = False
        Me.txtPakovanje.UseFocusColor = True
        '
        'txtAklohol
        '
        Me.txtAklohol.AcceptsEnter = False
        Me.txtAklohol.BackColor = System.Drawing.Color.White
        Me.txtAklohol.Blokirano = False
        Me.txtAklohol.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtAklohol.BojaGreska = System.Drawing.Color.Red
        Me.txtAklohol.BrojDecimala = 2
        Me.txtAklohol.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtAklohol.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtAklohol.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAklohol.Greska = False
        Me.txtAklohol.Location = New System.Drawing.Point(130, 50)
        Me.txtAklohol.MaxLength = 10
        Me.txtAklohol.Name = "txtAklohol"
        Me.txtAklohol.NumberOnly = True
        Me.txtAklohol.SelectOnEnter = True
        Me.txtAklohol.Size = New System.Drawing.Size(155, 22)
        Me.txtAklohol.TabIndex = 4
        Me.txtAklohol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAklohol.TotalnoBlokirano = False
        Me.txtAklohol.UseFocusColor = True
        '
        'txtIznosAkcize
        '
        Me.txtIznosAkcize.AcceptsEnter = False
        Me.txtIznosAkcize.BackColor = System.Drawing.Color.White
        Me.txtIznosAkcize.Blokirano = False
        Me.txtIznosAkcize.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtIznosAkcize.BojaGreska = System.Drawing.Color.Red
        Me.txtIznosAkcize.BrojDecimala = 2
        Me.txtIznosAkcize.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtIznosAkcize.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtIznosAkcize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIznosAkcize.Greska = False
        Me.txtIznosAkcize.Location = New System.Drawing.Point(130, 74)
        Me.txtIznosAkcize.MaxLength = 25
        Me.txtIznosAkcize.Name = "txtIznosAkcize"
        Me.txtIznosAkcize.NumberOnly = True
        Me.txtIznosAkcize.ReadOnly = True
        Me.txtIznosAkcize.SelectOnEnter = True
        Me.txtIznosAkcize.Size = New System.Drawing.Size(155, 22)
        Me.txtIznosAkcize.TabIndex = 5
        Me.txtIznosAkcize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIznosAkcize.TotalnoBlokirano = False
        Me.txtIznosAkcize.UseFocusColor = True
        '
        'frmKalkulatorAkcizeAlkohol
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(287, 122)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtKolicina)
        Me.Controls.Add(Me.txtPakovanje)
        Me.Controls.Add(Me.txtAklohol)
        Me.Controls.Add(Me.txtIznosAkcize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKalkulatorAkcizeAlkohol"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KALKULATOR ZA KOLIČINU ALKOHOLA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
