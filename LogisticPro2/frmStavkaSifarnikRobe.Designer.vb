<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStavkaSifarnikRobe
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTarifnaOznaka As Logistic.Controls.TextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNazivRobe As Logistic.Controls.TextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdTarifa As Logistic.Controls.ButtonEx
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOK As Logistic.Controls.ButtonEx
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtSifraRobe As Logistic.Controls.TextBoxEx
    Friend WithEvents txtJM As Logistic.Controls.TextBoxEx
    Friend WithEvents txtZemlja As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdJM As Logistic.Controls.ButtonEx
    Friend WithEvents cmdZemlja As Logistic.Controls.ButtonEx
    Friend WithEvents txtPIB As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtAdresa As Logistic.Controls.TextBoxEx
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label10 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmStavkaSifarnikRobe))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTarifnaOznaka = New Logistic.Controls.TextBoxEx()
        Me.txtSifraRobe = New Logistic.Controls.TextBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNazivRobe = New Logistic.Controls.TextBoxEx()
        Me.txtJM = New Logistic.Controls.TextBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtZemlja = New Logistic.Controls.TextBoxEx()
        Me.cmdTarifa = New Logistic.Controls.ButtonEx()
        Me.cmdJM = New Logistic.Controls.ButtonEx()
        Me.cmdZemlja = New Logistic.Controls.ButtonEx()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPIB = New Logistic.Controls.TextBoxEx()
        Me.txtNaziv = New Logistic.Controls.TextBoxEx()
        Me.txtAdresa = New Logistic.Controls.TextBoxEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.cmdOK = New Logistic.Controls.ButtonEx()
        Me.Line4 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(2, 204)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 22)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Tarifna oznaka:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTarifnaOznaka
        '
        Me.txtTarifnaOznaka.AcceptsEnter = False
        Me.txtTarifnaOznaka.BackColor = System.Drawing.Color.White
        Me.txtTarifnaOznaka.Blokirano = False
        Me.txtTarifnaOznaka.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTarifnaOznaka.BrojDecimala = 0
        Me.txtTarifnaOznaka.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtTarifnaOznaka.Location = New System.Drawing.Point(98, 204)
        Me.txtTarifnaOznaka.MaxLength = 12
        Me.txtTarifnaOznaka.Name = "txtTarifnaOznaka"
        Me.txtTarifnaOznaka.NumberOnly = False
        Me.txtTarifnaOznaka.SelectOnEnter = False
        Me.txtTarifnaOznaka.Size = New System.Drawing.Size(248, 22)
        Me.txtTarifnaOznaka.TabIndex = 10
        Me.txtTarifnaOznaka.Text = ""
        Me.txtTarifnaOznaka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTarifnaOznaka.TotalnoBlokirano = False
        Me.txtTarifnaOznaka.UseFocusColor = True
        '
        'txtSifraRobe
        '
        Me.txtSifraRobe.AcceptsEnter = False
        Me.txtSifraRobe.BackColor = System.Drawing.Color.White
        Me.txtSifraRobe.Blokirano = False
        Me.txtSifraRobe.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifraRobe.BrojDecimala = 0
        Me.txtSifraRobe.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtSifraRobe.Location = New System.Drawing.Point(98, 126)
        Me.txtSifraRobe.MaxLength = 30
        Me.txtSifraRobe.Name = "txtSifraRobe"
        Me.txtSifraRobe.NumberOnly = False
        Me.txtSifraRobe.SelectOnEnter = False
        Me.txtSifraRobe.Size = New System.Drawing.Size(280, 22)
        Me.txtSifraRobe.TabIndex = 8
        Me.txtSifraRobe.Text = ""
        Me.txtSifraRobe.TotalnoBlokirano = False
        Me.txtSifraRobe.UseFocusColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(2, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 22)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Šifra robe:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(2, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 22)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Naziv robe:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNazivRobe
        '
        Me.txtNazivRobe.AcceptsEnter = False
        Me.txtNazivRobe.AutoSize = False
        Me.txtNazivRobe.BackColor = System.Drawing.Color.White
        Me.txtNazivRobe.Blokirano = False
        Me.txtNazivRobe.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivRobe.BrojDecimala = 0
        Me.txtNazivRobe.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtNazivRobe.Location = New System.Drawing.Point(98, 150)
        Me.txtNazivRobe.MaxLength = 150
        Me.txtNazivRobe.Multiline = True
        Me.txtNazivRobe.Name = "txtNazivRobe"
        Me.txtNazivRobe.NumberOnly = False
        Me.txtNazivRobe.SelectOnEnter = False
        Me.txtNazivRobe.Size = New System.Drawing.Size(280, 52)
        Me.txtNazivRobe.TabIndex = 9
        Me.txtNazivRobe.Text = ""
        Me.txtNazivRobe.TotalnoBlokirano = False
        Me.txtNazivRobe.UseFocusColor = True
        '
        'txtJM
        '
        Me.txtJM.AcceptsEnter = False
        Me.txtJM.BackColor = System.Drawing.Color.White
        Me.txtJM.Blokirano = False
        Me.txtJM.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtJM.BrojDecimala = 0
        Me.txtJM.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtJM.Location = New System.Drawing.Point(98, 228)
        Me.txtJM.MaxLength = 2
        Me.txtJM.Name = "txtJM"
        Me.txtJM.NumberOnly = False
        Me.txtJM.SelectOnEnter = False
        Me.txtJM.Size = New System.Drawing.Size(76, 22)
        Me.txtJM.TabIndex = 12
        Me.txtJM.Text = ""
        Me.txtJM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJM.TotalnoBlokirano = False
        Me.txtJM.UseFocusColor = True
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(2, 228)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 22)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Jedinica mere:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(2, 252)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 22)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Zemlja porekla:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZemlja
        '
        Me.txtZemlja.AcceptsEnter = False
        Me.txtZemlja.BackColor = System.Drawing.Color.White
        Me.txtZemlja.Blokirano = False
        Me.txtZemlja.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtZemlja.BrojDecimala = 0
        Me.txtZemlja.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtZemlja.Location = New System.Drawing.Point(98, 252)
        Me.txtZemlja.MaxLength = 2
        Me.txtZemlja.Name = "txtZemlja"
        Me.txtZemlja.NumberOnly = False
        Me.txtZemlja.SelectOnEnter = False
        Me.txtZemlja.Size = New System.Drawing.Size(76, 22)
        Me.txtZemlja.TabIndex = 14
        Me.txtZemlja.Text = ""
        Me.txtZemlja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtZemlja.TotalnoBlokirano = False
        Me.txtZemlja.UseFocusColor = True
        '
        'cmdTarifa
        '
        Me.cmdTarifa.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdTarifa.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdTarifa.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdTarifa.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdTarifa.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdTarifa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdTarifa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTarifa.Curvature = 4
        Me.cmdTarifa.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdTarifa.DropDownMenu = Nothing
        Me.cmdTarifa.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdTarifa.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdTarifa.Icon = CType(resources.GetObject("cmdTarifa.Icon"), System.Drawing.Icon)
        Me.cmdTarifa.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdTarifa.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdTarifa.Location = New System.Drawing.Point(348, 204)
        Me.cmdTarifa.Name = "cmdTarifa"
        Me.cmdTarifa.Size = New System.Drawing.Size(28, 22)
        Me.cmdTarifa.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdTarifa.TabIndex = 11
        Me.cmdTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdJM
        '
        Me.cmdJM.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdJM.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdJM.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdJM.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdJM.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdJM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdJM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdJM.Curvature = 4
        Me.cmdJM.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdJM.DropDownMenu = Nothing
        Me.cmdJM.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdJM.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdJM.Icon = CType(resources.GetObject("cmdJM.Icon"), System.Drawing.Icon)
        Me.cmdJM.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdJM.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdJM.Location = New System.Drawing.Point(176, 228)
        Me.cmdJM.Name = "cmdJM"
        Me.cmdJM.Size = New System.Drawing.Size(28, 22)
        Me.cmdJM.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdJM.TabIndex = 13
        Me.cmdJM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdZemlja
        '
        Me.cmdZemlja.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdZemlja.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdZemlja.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdZemlja.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdZemlja.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdZemlja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdZemlja.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdZemlja.Curvature = 4
        Me.cmdZemlja.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdZemlja.DropDownMenu = Nothing
        Me.cmdZemlja.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdZemlja.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdZemlja.Icon = CType(resources.GetObject("cmdZemlja.Icon"), System.Drawing.Icon)
        Me.cmdZemlja.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdZemlja.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdZemlja.Location = New System.Drawing.Point(176, 252)
        Me.cmdZemlja.Name = "cmdZemlja"
        Me.cmdZemlja.Size = New System.Drawing.Size(28, 22)
        Me.cmdZemlja.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdZemlja.TabIndex = 15
        Me.cmdZemlja.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 122)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(376, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 16
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 278)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(376, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 16
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(2, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 22)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "PIB:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(2, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 22)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Naziv:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(2, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 22)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Adresa:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPIB
        '
        Me.txtPIB.AcceptsEnter = False
        Me.txtPIB.BackColor = System.Drawing.Color.White
        Me.txtPIB.Blokirano = False
        Me.txtPIB.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIB.BrojDecimala = 0
        Me.txtPIB.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtPIB.Location = New System.Drawing.Point(98, 28)
        Me.txtPIB.MaxLength = 13
        Me.txtPIB.Multiline = True
        Me.txtPIB.Name = "txtPIB"
        Me.txtPIB.NumberOnly = False
        Me.txtPIB.SelectOnEnter = False
        Me.txtPIB.Size = New System.Drawing.Size(236, 22)
        Me.txtPIB.TabIndex = 2
        Me.txtPIB.Text = ""
        Me.txtPIB.TotalnoBlokirano = False
        Me.txtPIB.UseFocusColor = True
        '
        'txtNaziv
        '
        Me.txtNaziv.AcceptsEnter = False
        Me.txtNaziv.BackColor = System.Drawing.Color.White
        Me.txtNaziv.Blokirano = False
        Me.txtNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaziv.BrojDecimala = 0
        Me.txtNaziv.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtNaziv.Location = New System.Drawing.Point(98, 52)
        Me.txtNaziv.MaxLength = 300
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.NumberOnly = False
        Me.txtNaziv.ReadOnly = True
        Me.txtNaziv.SelectOnEnter = False
        Me.txtNaziv.Size = New System.Drawing.Size(280, 22)
        Me.txtNaziv.TabIndex = 3
        Me.txtNaziv.TabStop = False
        Me.txtNaziv.Text = ""
        Me.txtNaziv.TotalnoBlokirano = False
        Me.txtNaziv.UseFocusColor = True
        '
        'txtAdresa
        '
        Me.txtAdresa.AcceptsEnter = False
        Me.txtAdresa.BackColor = System.Drawing.Color.White
        Me.txtAdresa.Blokirano = False
        Me.txtAdresa.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtAdresa.BrojDecimala = 0
        Me.txtAdresa.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtAdresa.Location = New System.Drawing.Point(98, 76)
        Me.txtAdresa.MaxLength = 300
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.NumberOnly = False
        Me.txtAdresa.ReadOnly = True
        Me.txtAdresa.SelectOnEnter = False
        Me.txtAdresa.Size = New System.Drawing.Size(280, 22)
        Me.txtAdresa.TabIndex = 4
        Me.txtAdresa.TabStop = False
        Me.txtAdresa.Text = ""
        Me.txtAdresa.TotalnoBlokirano = False
        Me.txtAdresa.UseFocusColor = True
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(306, 282)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(72, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdIzlaz.TabIndex = 19
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOK.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOK.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOK.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOK.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOK.Curvature = 4
        Me.cmdOK.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOK.DropDownMenu = Nothing
        Me.cmdOK.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOK.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdOK.Icon = Nothing
        Me.cmdOK.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Location = New System.Drawing.Point(230, 282)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(72, 24)
        Me.cmdOK.Style = Logistic.Controls.ButtonStyle.Standard
        Me.cmdOK.TabIndex = 18
        Me.cmdOK.Text = "Ok"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line4
        '
        Me.Line4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line4.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(0, 309)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 2
        Me.Line4.Size = New System.Drawing.Size(380, 2)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line4.TabIndex = 33
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 311)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(380, 23)
        Me.lblStatus.TabIndex = 32
        Me.lblStatus.Text = "(Enter) Ok    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(0, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(244, 14)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "PODACI O ROBI"
        '
        'Line3
        '
        Me.Line3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 24)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(376, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 16
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(0, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(244, 14)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "PODACI O KOMINTENTU"
        '
        'frmStavkaSifarnikRobe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 334)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.cmdTarifa)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTarifnaOznaka)
        Me.Controls.Add(Me.txtSifraRobe)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNazivRobe)
        Me.Controls.Add(Me.txtJM)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtZemlja)
        Me.Controls.Add(Me.cmdJM)
        Me.Controls.Add(Me.cmdZemlja)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtPIB)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.txtAdresa)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label10)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStavkaSifarnikRobe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ROBA"
        Me.ResumeLayout(False)

    End Sub
End Class
