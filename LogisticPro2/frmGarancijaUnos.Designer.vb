<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGarancijaUnos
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
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtTipGarancije As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPIB As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSifraCO As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBrojGarancije As Logistic.Controls.TextBoxEx
    Friend WithEvents txtGodina As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOpis As Logistic.Controls.TextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ButtonEx
    Friend WithEvents txtSvrha As Logistic.Controls.TextBoxEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGarancijaUnos))
        Me.txtTipGarancije = New Logistic.Controls.TextBoxEx()
        Me.txtPIB = New Logistic.Controls.TextBoxEx()
        Me.txtSifraCO = New Logistic.Controls.TextBoxEx()
        Me.txtBrojGarancije = New Logistic.Controls.TextBoxEx()
        Me.txtGodina = New Logistic.Controls.TextBoxEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtOpis = New Logistic.Controls.TextBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.cmdSnimi = New Logistic.Controls.ButtonEx()
        Me.txtSvrha = New Logistic.Controls.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtTipGarancije
        '
        Me.txtTipGarancije.AcceptsEnter = False
        Me.txtTipGarancije.BackColor = System.Drawing.Color.White
        Me.txtTipGarancije.Blokirano = False
        Me.txtTipGarancije.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTipGarancije.BojaGreska = System.Drawing.Color.Red
        Me.txtTipGarancije.BrojDecimala = 0
        Me.txtTipGarancije.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtTipGarancije.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTipGarancije.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTipGarancije.Greska = False
        Me.txtTipGarancije.Location = New System.Drawing.Point(130, 2)
        Me.txtTipGarancije.MaxLength = 1
        Me.txtTipGarancije.Name = "txtTipGarancije"
        Me.txtTipGarancije.NumberOnly = False
        Me.txtTipGarancije.SelectOnEnter = False
        Me.txtTipGarancije.Size = New System.Drawing.Size(20, 22)
        Me.txtTipGarancije.TabIndex = 2
        Me.txtTipGarancije.Text = ""
        Me.txtTipGarancije.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTipGarancije.TotalnoBlokirano = False
        Me.txtTipGarancije.UseFocusColor = True
        '
        'txtPIB
        '
        Me.txtPIB.AcceptsEnter = False
        Me.txtPIB.BackColor = System.Drawing.Color.White
        Me.txtPIB.Blokirano = False
        Me.txtPIB.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIB.BojaGreska = System.Drawing.Color.Red
        Me.txtPIB.BrojDecimala = 0
        Me.txtPIB.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtPIB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPIB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIB.Greska = False
        Me.txtPIB.Location = New System.Drawing.Point(130, 26)
        Me.txtPIB.MaxLength = 9
        Me.txtPIB.Name = "txtPIB"
        Me.txtPIB.NumberOnly = False
        Me.txtPIB.SelectOnEnter = False
        Me.txtPIB.Size = New System.Drawing.Size(108, 22)
        Me.txtPIB.TabIndex = 3
        Me.txtPIB.Text = ""
        Me.txtPIB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPIB.TotalnoBlokirano = False
        Me.txtPIB.UseFocusColor = True
        '
        'txtSifraCO
        '
        Me.txtSifraCO.AcceptsEnter = False
        Me.txtSifraCO.BackColor = System.Drawing.Color.White
        Me.txtSifraCO.Blokirano = False
        Me.txtSifraCO.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifraCO.BojaGreska = System.Drawing.Color.Red
        Me.txtSifraCO.BrojDecimala = 0
        Me.txtSifraCO.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtSifraCO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSifraCO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSifraCO.Greska = False
        Me.txtSifraCO.Location = New System.Drawing.Point(130, 50)
        Me.txtSifraCO.MaxLength = 5
        Me.txtSifraCO.Name = "txtSifraCO"
        Me.txtSifraCO.NumberOnly = False
        Me.txtSifraCO.SelectOnEnter = False
        Me.txtSifraCO.Size = New System.Drawing.Size(78, 22)
        Me.txtSifraCO.TabIndex = 4
        Me.txtSifraCO.Text = ""
        Me.txtSifraCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSifraCO.TotalnoBlokirano = False
        Me.txtSifraCO.UseFocusColor = True
        '
        'txtBrojGarancije
        '
        Me.txtBrojGarancije.AcceptsEnter = False
        Me.txtBrojGarancije.BackColor = System.Drawing.Color.White
        Me.txtBrojGarancije.Blokirano = False
        Me.txtBrojGarancije.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojGarancije.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojGarancije.BrojDecimala = 0
        Me.txtBrojGarancije.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtBrojGarancije.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojGarancije.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojGarancije.Greska = False
        Me.txtBrojGarancije.Location = New System.Drawing.Point(130, 74)
        Me.txtBrojGarancije.MaxLength = 10
        Me.txtBrojGarancije.Name = "txtBrojGarancije"
        Me.txtBrojGarancije.NumberOnly = False
        Me.txtBrojGarancije.SelectOnEnter = False
        Me.txtBrojGarancije.Size = New System.Drawing.Size(78, 22)
        Me.txtBrojGarancije.TabIndex = 5
        Me.txtBrojGarancije.Text = ""
        Me.txtBrojGarancije.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBrojGarancije.TotalnoBlokirano = False
        Me.txtBrojGarancije.UseFocusColor = True
        '
        'txtGodina
        '
        Me.txtGodina.AcceptsEnter = True
        Me.txtGodina.BackColor = System.Drawing.Color.White
        Me.txtGodina.Blokirano = False
        Me.txtGodina.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtGodina.BojaGreska = System.Drawing.Color.Red
        Me.txtGodina.BrojDecimala = 0
        Me.txtGodina.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtGodina.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtGodina.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGodina.Greska = False
        Me.txtGodina.Location = New System.Drawing.Point(130, 98)
        Me.txtGodina.MaxLength = 4
        Me.txtGodina.Name = "txtGodina"
        Me.txtGodina.NumberOnly = False
        Me.txtGodina.SelectOnEnter = False
        Me.txtGodina.Size = New System.Drawing.Size(48, 22)
        Me.txtGodina.TabIndex = 6
        Me.txtGodina.Text = ""
        Me.txtGodina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGodina.TotalnoBlokirano = False
        Me.txtGodina.UseFocusColor = True
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 202)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(382, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 34
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 204)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(382, 20)
        Me.lblStatus.TabIndex = 33
        Me.lblStatus.Text = "(F2) Šifarnik    (Enter) Snimi   (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOpis
        '
        Me.txtOpis.AcceptsEnter = True
        Me.txtOpis.BackColor = System.Drawing.Color.White
        Me.txtOpis.Blokirano = False
        Me.txtOpis.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOpis.BojaGreska = System.Drawing.Color.Red
        Me.txtOpis.BrojDecimala = 0
        Me.txtOpis.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtOpis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOpis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOpis.Greska = False
        Me.txtOpis.Location = New System.Drawing.Point(130, 122)
        Me.txtOpis.MaxLength = 100
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.NumberOnly = False
        Me.txtOpis.SelectOnEnter = False
        Me.txtOpis.Size = New System.Drawing.Size(250, 22)
        Me.txtOpis.TabIndex = 7
        Me.txtOpis.Text = ""
        Me.txtOpis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOpis.TotalnoBlokirano = False
        Me.txtOpis.UseFocusColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(8, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 22)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Tip garancije:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(8, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 22)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "PIB garanta:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(8, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 22)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Šifra CI:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(8, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 22)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Broj garancije:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(8, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 22)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Godina garancije:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(8, 122)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 22)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Opis:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(4, 172)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(378, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 324
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(306, 176)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(74, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.WhiteBlue
        Me.cmdIzlaz.TabIndex = 323
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSnimi.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSnimi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSnimi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimi.Curvature = 4
        Me.cmdSnimi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSnimi.DropDownMenu = Nothing
        Me.cmdSnimi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSnimi.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSnimi.Icon = Nothing
        Me.cmdSnimi.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdSnimi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSnimi.Location = New System.Drawing.Point(230, 176)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Size = New System.Drawing.Size(74, 24)
        Me.cmdSnimi.Style = Logistic.Controls.ButtonStyle.WhiteBlue
        Me.cmdSnimi.TabIndex = 322
        Me.cmdSnimi.Text = "Snimi"
        Me.cmdSnimi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSvrha
        '
        Me.txtSvrha.AcceptsEnter = True
        Me.txtSvrha.BackColor = System.Drawing.Color.White
        Me.txtSvrha.Blokirano = False
        Me.txtSvrha.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSvrha.BojaGreska = System.Drawing.Color.Red
        Me.txtSvrha.BrojDecimala = 0
        Me.txtSvrha.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtSvrha.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSvrha.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSvrha.Greska = False
        Me.txtSvrha.Location = New System.Drawing.Point(130, 146)
        Me.txtSvrha.MaxLength = 50
        Me.txtSvrha.Name = "txtSvrha"
        Me.txtSvrha.NumberOnly = False
        Me.txtSvrha.SelectOnEnter = False
        Me.txtSvrha.Size = New System.Drawing.Size(250, 22)
        Me.txtSvrha.TabIndex = 8
        Me.txtSvrha.Text = ""
        Me.txtSvrha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSvrha.TotalnoBlokirano = False
        Me.txtSvrha.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(8, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 22)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Svrha:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmGarancijaUnos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(382, 224)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.cmdSnimi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtTipGarancije)
        Me.Controls.Add(Me.txtPIB)
        Me.Controls.Add(Me.txtSifraCO)
        Me.Controls.Add(Me.txtBrojGarancije)
        Me.Controls.Add(Me.txtGodina)
        Me.Controls.Add(Me.txtOpis)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSvrha)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGarancijaUnos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GARANCIJA"
        Me.ResumeLayout(False)

    End Sub

End Class
