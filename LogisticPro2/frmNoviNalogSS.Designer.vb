Partial Class frmNoviNalogSS
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PanelEx1 As Logistic.Controls.PanelEx
    Friend WithEvents cmdAdresar As Logistic.Controls.ButtonEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ttNoviDokument As System.Windows.Forms.ToolTip
    Friend WithEvents txtOpis As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPozicija As Logistic.Controls.TextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents cmdOK As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents lblNaslov As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOJCar As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJIzvrs As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJCarNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJIzvrsNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbPostupak As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkCarinjenjeNatockovima As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBrojPrijaveVozila As Logistic.Controls.TextBoxEx
    Friend WithEvents cboVrstaNaloga As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNoviNalogSS))
        Me.PanelEx1 = New Logistic.Controls.PanelEx()
        Me.txtOpis = New Logistic.Controls.TextBoxEx()
        Me.cmdAdresar = New Logistic.Controls.ButtonEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPozicija = New Logistic.Controls.TextBoxEx()
        Me.Line1 = New Logistic.Controls.Line()
        Me.lblNaslov = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ttNoviDokument = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtOJCar = New Logistic.Controls.TextBoxEx()
        Me.txtOJIzvrs = New Logistic.Controls.TextBoxEx()
        Me.txtOJCarNaziv = New Logistic.Controls.TextBoxEx()
        Me.txtOJIzvrsNaziv = New Logistic.Controls.TextBoxEx()
        Me.cmbPostupak = New System.Windows.Forms.ComboBox()
        Me.cboVrstaNaloga = New System.Windows.Forms.ComboBox()
        Me.txtBrojPrijaveVozila = New Logistic.Controls.TextBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Line2 = New Logistic.Controls.Line()
        Me.cmdOK = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkCarinjenjeNatockovima = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelEx1.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.PanelEx1.BorderColor = System.Drawing.Color.RoyalBlue
        Me.PanelEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEx1.Controls.Add(Me.txtOpis)
        Me.PanelEx1.Controls.Add(Me.cmdAdresar)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.txtPozicija)
        Me.PanelEx1.Curvature = 4
        Me.PanelEx1.Location = New System.Drawing.Point(145, 85)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(384, 58)
        Me.PanelEx1.TabIndex = 0
        '
        'txtOpis
        '
        Me.txtOpis.AcceptsEnter = False
        Me.txtOpis.BackColor = System.Drawing.SystemColors.Window
        Me.txtOpis.Blokirano = False
        Me.txtOpis.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOpis.BojaGreska = System.Drawing.Color.Red
        Me.txtOpis.BrojDecimala = 0
        Me.txtOpis.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtOpis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOpis.Greska = False
        Me.txtOpis.Location = New System.Drawing.Point(60, 6)
        Me.txtOpis.MaxLength = 500
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.NumberOnly = False
        Me.txtOpis.SelectOnEnter = True
        Me.txtOpis.Size = New System.Drawing.Size(284, 22)
        Me.txtOpis.TabIndex = 0
        Me.ttNoviDokument.SetToolTip(Me.txtOpis, "Unesite opis za nalog.")
        Me.txtOpis.TotalnoBlokirano = False
        Me.txtOpis.UseFocusColor = True
        '
        'cmdAdresar
        '
        Me.cmdAdresar.BackColor = System.Drawing.Color.Lavender
        Me.cmdAdresar.BackColorButtonDown = System.Drawing.Color.Lavender
        Me.cmdAdresar.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdAdresar.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdAdresar.BorderColorOvr = System.Drawing.Color.SlateGray
        Me.cmdAdresar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdAdresar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAdresar.Curvature = 4
        Me.cmdAdresar.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdAdresar.DropDownMenu = Nothing
        Me.cmdAdresar.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdAdresar.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdAdresar.Icon = CType(resources.GetObject("cmdAdresar.Icon"), System.Drawing.Icon)
        Me.cmdAdresar.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdAdresar.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdAdresar.Location = New System.Drawing.Point(346, 6)
        Me.cmdAdresar.Name = "cmdAdresar"
        Me.cmdAdresar.Size = New System.Drawing.Size(30, 22)
        Me.cmdAdresar.TabIndex = 2
        Me.cmdAdresar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(4, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 18)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Opis:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label7.Location = New System.Drawing.Point(4, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 18)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Pozicija:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPozicija
        '
        Me.txtPozicija.AcceptsEnter = False
        Me.txtPozicija.BackColor = System.Drawing.SystemColors.Window
        Me.txtPozicija.Blokirano = False
        Me.txtPozicija.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPozicija.BojaGreska = System.Drawing.Color.Red
        Me.txtPozicija.BrojDecimala = 0
        Me.txtPozicija.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtPozicija.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPozicija.Greska = False
        Me.txtPozicija.Location = New System.Drawing.Point(60, 30)
        Me.txtPozicija.MaxLength = 20
        Me.txtPozicija.Name = "txtPozicija"
        Me.txtPozicija.NumberOnly = False
        Me.txtPozicija.SelectOnEnter = True
        Me.txtPozicija.Size = New System.Drawing.Size(316, 22)
        Me.txtPozicija.TabIndex = 1
        Me.ttNoviDokument.SetToolTip(Me.txtPozicija, "Unesite poziciju za nalog.")
        Me.txtPozicija.TotalnoBlokirano = False
        Me.txtPozicija.UseFocusColor = True
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 285)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 2
        Me.Line1.Size = New System.Drawing.Size(532, 2)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 10
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'lblNaslov
        '
        Me.lblNaslov.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaslov.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNaslov.Location = New System.Drawing.Point(139, 1)
        Me.lblNaslov.Name = "lblNaslov"
        Me.lblNaslov.Size = New System.Drawing.Size(304, 26)
        Me.lblNaslov.TabIndex = 11
        Me.lblNaslov.Text = "Otvaranje novog naloga"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(142, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(387, 54)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Unesite poziciju i opis za novi nalog. Izaberite carinski postupak koji će se prim" &
    "enjivati. Takođe unesite i organizacionu jedinicu za koju pravite nalog kao i onu" &
    " koja će posao izvršiti."
        '
        'txtOJCar
        '
        Me.txtOJCar.AcceptsEnter = False
        Me.txtOJCar.BackColor = System.Drawing.SystemColors.Window
        Me.txtOJCar.Blokirano = False
        Me.txtOJCar.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOJCar.BojaGreska = System.Drawing.Color.Red
        Me.txtOJCar.BrojDecimala = 0
        Me.txtOJCar.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtOJCar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOJCar.Greska = False
        Me.txtOJCar.Location = New System.Drawing.Point(205, 194)
        Me.txtOJCar.MaxLength = 3
        Me.txtOJCar.Name = "txtOJCar"
        Me.txtOJCar.NumberOnly = False
        Me.txtOJCar.SelectOnEnter = True
        Me.txtOJCar.Size = New System.Drawing.Size(52, 22)
        Me.txtOJCar.TabIndex = 2
        Me.txtOJCar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttNoviDokument.SetToolTip(Me.txtOJCar, "Organizaciona jedinica za koju se izdaje nalog.")
        Me.txtOJCar.TotalnoBlokirano = False
        Me.txtOJCar.UseFocusColor = True
        '
        'txtOJIzvrs
        '
        Me.txtOJIzvrs.AcceptsEnter = False
        Me.txtOJIzvrs.BackColor = System.Drawing.SystemColors.Window
        Me.txtOJIzvrs.Blokirano = False
        Me.txtOJIzvrs.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOJIzvrs.BojaGreska = System.Drawing.Color.Red
        Me.txtOJIzvrs.BrojDecimala = 0
        Me.txtOJIzvrs.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtOJIzvrs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOJIzvrs.Greska = False
        Me.txtOJIzvrs.Location = New System.Drawing.Point(205, 217)
        Me.txtOJIzvrs.MaxLength = 3
        Me.txtOJIzvrs.Name = "txtOJIzvrs"
        Me.txtOJIzvrs.NumberOnly = False
        Me.txtOJIzvrs.SelectOnEnter = True
        Me.txtOJIzvrs.Size = New System.Drawing.Size(52, 22)
        Me.txtOJIzvrs.TabIndex = 4
        Me.txtOJIzvrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttNoviDokument.SetToolTip(Me.txtOJIzvrs, "Organizaciona jedinica koja izvršava posao.")
        Me.txtOJIzvrs.TotalnoBlokirano = False
        Me.txtOJIzvrs.UseFocusColor = True
        '
        'txtOJCarNaziv
        '
        Me.txtOJCarNaziv.AcceptsEnter = False
        Me.txtOJCarNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtOJCarNaziv.Blokirano = False
        Me.txtOJCarNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOJCarNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtOJCarNaziv.BrojDecimala = 0
        Me.txtOJCarNaziv.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtOJCarNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOJCarNaziv.Greska = False
        Me.txtOJCarNaziv.Location = New System.Drawing.Point(258, 194)
        Me.txtOJCarNaziv.MaxLength = 500
        Me.txtOJCarNaziv.Name = "txtOJCarNaziv"
        Me.txtOJCarNaziv.NumberOnly = False
        Me.txtOJCarNaziv.ReadOnly = True
        Me.txtOJCarNaziv.SelectOnEnter = True
        Me.txtOJCarNaziv.Size = New System.Drawing.Size(264, 22)
        Me.txtOJCarNaziv.TabIndex = 3
        Me.txtOJCarNaziv.TabStop = False
        Me.ttNoviDokument.SetToolTip(Me.txtOJCarNaziv, "Naziv OJ.")
        Me.txtOJCarNaziv.TotalnoBlokirano = False
        Me.txtOJCarNaziv.UseFocusColor = True
        '
        'txtOJIzvrsNaziv
        '
        Me.txtOJIzvrsNaziv.AcceptsEnter = False
        Me.txtOJIzvrsNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtOJIzvrsNaziv.Blokirano = False
        Me.txtOJIzvrsNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOJIzvrsNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtOJIzvrsNaziv.BrojDecimala = 0
        Me.txtOJIzvrsNaziv.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtOJIzvrsNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOJIzvrsNaziv.Greska = False
        Me.txtOJIzvrsNaziv.Location = New System.Drawing.Point(258, 217)
        Me.txtOJIzvrsNaziv.MaxLength = 500
        Me.txtOJIzvrsNaziv.Name = "txtOJIzvrsNaziv"
        Me.txtOJIzvrsNaziv.NumberOnly = False
        Me.txtOJIzvrsNaziv.ReadOnly = True
        Me.txtOJIzvrsNaziv.SelectOnEnter = True
        Me.txtOJIzvrsNaziv.Size = New System.Drawing.Size(264, 22)
        Me.txtOJIzvrsNaziv.TabIndex = 5
        Me.txtOJIzvrsNaziv.TabStop = False
        Me.ttNoviDokument.SetToolTip(Me.txtOJIzvrsNaziv, "Naziv OJ.")
        Me.txtOJIzvrsNaziv.TotalnoBlokirano = False
        Me.txtOJIzvrsNaziv.UseFocusColor = True
        '
        'cmbPostupak
        '
        Me.cmbPostupak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPostupak.DropDownWidth = 400
        Me.cmbPostupak.Location = New System.Drawing.Point(205, 148)
        Me.cmbPostupak.Name = "cmbPostupak"
        Me.cmbPostupak.Size = New System.Drawing.Size(318, 22)
        Me.cmbPostupak.TabIndex = 0
        Me.ttNoviDokument.SetToolTip(Me.cmbPostupak, "Izbor postupka.")
        '
        'cboVrstaNaloga
        '
        Me.cboVrstaNaloga.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVrstaNaloga.DropDownWidth = 400
        Me.cboVrstaNaloga.Location = New System.Drawing.Point(205, 171)
        Me.cboVrstaNaloga.Name = "cboVrstaNaloga"
        Me.cboVrstaNaloga.Size = New System.Drawing.Size(318, 22)
        Me.cboVrstaNaloga.TabIndex = 1
        Me.ttNoviDokument.SetToolTip(Me.cboVrstaNaloga, "Izbor postupka.")
        '
        'txtBrojPrijaveVozila
        '
        Me.txtBrojPrijaveVozila.AcceptsEnter = False
        Me.txtBrojPrijaveVozila.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojPrijaveVozila.Blokirano = False
        Me.txtBrojPrijaveVozila.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojPrijaveVozila.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojPrijaveVozila.BrojDecimala = 0
        Me.txtBrojPrijaveVozila.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBrojPrijaveVozila.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojPrijaveVozila.Greska = False
        Me.txtBrojPrijaveVozila.Location = New System.Drawing.Point(204, 260)
        Me.txtBrojPrijaveVozila.MaxLength = 20
        Me.txtBrojPrijaveVozila.Name = "txtBrojPrijaveVozila"
        Me.txtBrojPrijaveVozila.NumberOnly = False
        Me.txtBrojPrijaveVozila.SelectOnEnter = True
        Me.txtBrojPrijaveVozila.Size = New System.Drawing.Size(316, 22)
        Me.txtBrojPrijaveVozila.TabIndex = 21
        Me.ttNoviDokument.SetToolTip(Me.txtBrojPrijaveVozila, "Unesite poziciju za nalog.")
        Me.txtBrojPrijaveVozila.TotalnoBlokirano = False
        Me.txtBrojPrijaveVozila.UseFocusColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 319)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(532, 23)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "(F2) Šifarnik    (Enter) Ok    (Esc) Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 317)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(532, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 14
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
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
        Me.cmdOK.Location = New System.Drawing.Point(368, 290)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 24)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "Ok"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(450, 290)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 24)
        Me.cmdIzlaz.TabIndex = 8
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(140, 194)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 22)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "OJ Carina:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(140, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 22)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Izvršilac:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(140, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 22)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Postupak:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Location = New System.Drawing.Point(126, 171)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 22)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Vrsta naloga:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(25, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(179, 22)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Carinjenje na to?kovima:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkCarinjenjeNatockovima
        '
        Me.chkCarinjenjeNatockovima.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkCarinjenjeNatockovima.Location = New System.Drawing.Point(205, 243)
        Me.chkCarinjenjeNatockovima.Name = "chkCarinjenjeNatockovima"
        Me.chkCarinjenjeNatockovima.Size = New System.Drawing.Size(18, 18)
        Me.chkCarinjenjeNatockovima.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label10.Location = New System.Drawing.Point(25, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(179, 22)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Broj prijave vozila:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmNoviNalogSS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(532, 342)
        Me.Controls.Add(Me.txtBrojPrijaveVozila)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chkCarinjenjeNatockovima)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbPostupak)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.lblNaslov)
        Me.Controls.Add(Me.txtOJCar)
        Me.Controls.Add(Me.txtOJIzvrs)
        Me.Controls.Add(Me.txtOJCarNaziv)
        Me.Controls.Add(Me.txtOJIzvrsNaziv)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboVrstaNaloga)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNoviNalogSS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NOVI NALOG SPOLJNOJ SLUŽBI"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
