<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNoviDokument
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNoviDokument))
        Me.PanelEx1 = New Logistic.Controls.PanelEx
        Me.txtOpis = New Logistic.Controls.TextBoxEx
        Me.cmdAdresar = New Logistic.Controls.ButtonEx
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPozicija = New Logistic.Controls.TextBoxEx
        Me.cmbPosaoVrsta = New System.Windows.Forms.ComboBox
        Me.lblVrstaPosla = New System.Windows.Forms.Label
        Me.lblPodvrsta = New System.Windows.Forms.Label
        Me.lblPostupak = New System.Windows.Forms.Label
        Me.cmbPosaoPodvrsta = New System.Windows.Forms.ComboBox
        Me.cmbPostupak = New System.Windows.Forms.ComboBox
        Me.PanelEx2 = New Logistic.Controls.PanelEx
        Me.Line1 = New Logistic.Controls.Line
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblNaslov = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ttNoviDokument = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdNaimenovanja = New Logistic.Controls.ButtonEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.Line2 = New Logistic.Controls.Line
        Me.cmdOK = New Logistic.Controls.ButtonEx
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.cmdSDList = New Logistic.Controls.ButtonEx
        Me.lblKC = New System.Windows.Forms.Label
        Me.txtKC = New Logistic.Controls.TextBoxEx
        Me.dtDatumKC = New System.Windows.Forms.DateTimePicker
        Me.lblKCDatum = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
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
        Me.PanelEx1.Location = New System.Drawing.Point(148, 84)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(384, 58)
        Me.PanelEx1.TabIndex = 7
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
        Me.ttNoviDokument.SetToolTip(Me.txtOpis, "Unesite opis za dokument.")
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
        Me.cmdAdresar.TabIndex = 1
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
        Me.txtPozicija.TabIndex = 2
        Me.ttNoviDokument.SetToolTip(Me.txtPozicija, "Unesite poziciju za dokument.")
        Me.txtPozicija.TotalnoBlokirano = False
        Me.txtPozicija.UseFocusColor = True
        '
        'cmbPosaoVrsta
        '
        Me.cmbPosaoVrsta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosaoVrsta.Location = New System.Drawing.Point(76, 10)
        Me.cmbPosaoVrsta.Name = "cmbPosaoVrsta"
        Me.cmbPosaoVrsta.Size = New System.Drawing.Size(302, 22)
        Me.cmbPosaoVrsta.TabIndex = 0
        Me.ttNoviDokument.SetToolTip(Me.cmbPosaoVrsta, "Izbor vrste posla.")
        '
        'lblVrstaPosla
        '
        Me.lblVrstaPosla.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblVrstaPosla.Location = New System.Drawing.Point(4, 14)
        Me.lblVrstaPosla.Name = "lblVrstaPosla"
        Me.lblVrstaPosla.Size = New System.Drawing.Size(72, 18)
        Me.lblVrstaPosla.TabIndex = 1
        Me.lblVrstaPosla.Text = "Vrsta posla:"
        '
        'lblPodvrsta
        '
        Me.lblPodvrsta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblPodvrsta.Location = New System.Drawing.Point(4, 38)
        Me.lblPodvrsta.Name = "lblPodvrsta"
        Me.lblPodvrsta.Size = New System.Drawing.Size(72, 18)
        Me.lblPodvrsta.TabIndex = 0
        Me.lblPodvrsta.Text = "Podvrsta:"
        '
        'lblPostupak
        '
        Me.lblPostupak.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblPostupak.Location = New System.Drawing.Point(4, 62)
        Me.lblPostupak.Name = "lblPostupak"
        Me.lblPostupak.Size = New System.Drawing.Size(72, 18)
        Me.lblPostupak.TabIndex = 0
        Me.lblPostupak.Text = "Postupak:"
        '
        'cmbPosaoPodvrsta
        '
        Me.cmbPosaoPodvrsta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosaoPodvrsta.Location = New System.Drawing.Point(76, 34)
        Me.cmbPosaoPodvrsta.Name = "cmbPosaoPodvrsta"
        Me.cmbPosaoPodvrsta.Size = New System.Drawing.Size(302, 22)
        Me.cmbPosaoPodvrsta.TabIndex = 1
        Me.ttNoviDokument.SetToolTip(Me.cmbPosaoPodvrsta, "Izbor podvrste posla.")
        '
        'cmbPostupak
        '
        Me.cmbPostupak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPostupak.Location = New System.Drawing.Point(76, 58)
        Me.cmbPostupak.Name = "cmbPostupak"
        Me.cmbPostupak.Size = New System.Drawing.Size(302, 22)
        Me.cmbPostupak.TabIndex = 2
        Me.ttNoviDokument.SetToolTip(Me.cmbPostupak, "Izbor postupka za dokument.")
        '
        'PanelEx2
        '
        Me.PanelEx2.BackColor = System.Drawing.Color.Lavender
        Me.PanelEx2.BackColor2 = System.Drawing.Color.White
        Me.PanelEx2.BorderColor = System.Drawing.Color.MidnightBlue
        Me.PanelEx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEx2.Controls.Add(Me.dtDatumKC)
        Me.PanelEx2.Controls.Add(Me.txtKC)
        Me.PanelEx2.Controls.Add(Me.cmbPostupak)
        Me.PanelEx2.Controls.Add(Me.cmbPosaoPodvrsta)
        Me.PanelEx2.Controls.Add(Me.lblKCDatum)
        Me.PanelEx2.Controls.Add(Me.lblKC)
        Me.PanelEx2.Controls.Add(Me.lblPostupak)
        Me.PanelEx2.Controls.Add(Me.lblPodvrsta)
        Me.PanelEx2.Controls.Add(Me.lblVrstaPosla)
        Me.PanelEx2.Controls.Add(Me.cmbPosaoVrsta)
        Me.PanelEx2.Curvature = 4
        Me.PanelEx2.Location = New System.Drawing.Point(148, 172)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(384, 112)
        Me.PanelEx2.TabIndex = 8
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 290)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 2
        Me.Line1.Size = New System.Drawing.Size(538, 2)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 10
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(148, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "POSTUPAK"
        '
        'lblNaslov
        '
        Me.lblNaslov.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaslov.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNaslov.Location = New System.Drawing.Point(142, 0)
        Me.lblNaslov.Name = "lblNaslov"
        Me.lblNaslov.Size = New System.Drawing.Size(304, 26)
        Me.lblNaslov.TabIndex = 11
        Me.lblNaslov.Text = "Otvaranje novog dokumenta"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(146, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(386, 50)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Da bi ste kreirali novi dokumenti morate izabrati vrstu dokumenta koji želite, i ako je to za izabrani dokument predivđeno, i  odgovarajući postupak."
        '
        'cmdNaimenovanja
        '
        Me.cmdNaimenovanja.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdNaimenovanja.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdNaimenovanja.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdNaimenovanja.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdNaimenovanja.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdNaimenovanja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdNaimenovanja.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNaimenovanja.Curvature = 4
        Me.cmdNaimenovanja.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdNaimenovanja.DropDownMenu = Nothing
        Me.cmdNaimenovanja.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdNaimenovanja.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdNaimenovanja.Icon = Nothing
        Me.cmdNaimenovanja.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdNaimenovanja.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdNaimenovanja.Location = New System.Drawing.Point(148, 294)
        Me.cmdNaimenovanja.Name = "cmdNaimenovanja"
        Me.cmdNaimenovanja.Size = New System.Drawing.Size(78, 24)
        Me.cmdNaimenovanja.TabIndex = 0
        Me.cmdNaimenovanja.Text = "Naim."
        Me.cmdNaimenovanja.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttNoviDokument.SetToolTip(Me.cmdNaimenovanja, "Napravite izbor naimenovanja koja želite da kopirate.")
        Me.cmdNaimenovanja.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 324)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(538, 23)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "(F2) Adresar    (Enter) Ok    (Esc) Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 322)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(538, 2)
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
        Me.cmdOK.Location = New System.Drawing.Point(376, 294)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 24)
        Me.cmdOK.TabIndex = 2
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(458, 294)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 24)
        Me.cmdIzlaz.TabIndex = 3
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSDList
        '
        Me.cmdSDList.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSDList.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSDList.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSDList.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSDList.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSDList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSDList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSDList.Curvature = 4
        Me.cmdSDList.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSDList.DropDownMenu = Nothing
        Me.cmdSDList.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSDList.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSDList.Icon = Nothing
        Me.cmdSDList.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdSDList.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSDList.Location = New System.Drawing.Point(292, 294)
        Me.cmdSDList.Name = "cmdSDList"
        Me.cmdSDList.Size = New System.Drawing.Size(81, 24)
        Me.cmdSDList.TabIndex = 1
        Me.cmdSDList.Text = "Lista dok."
        Me.cmdSDList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSDList.Visible = False
        '
        'lblKC
        '
        Me.lblKC.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblKC.Location = New System.Drawing.Point(6, 88)
        Me.lblKC.Name = "lblKC"
        Me.lblKC.Size = New System.Drawing.Size(72, 18)
        Me.lblKC.TabIndex = 0
        Me.lblKC.Text = "KC (R1P3):"
        Me.lblKC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKC
        '
        Me.txtKC.AcceptsEnter = False
        Me.txtKC.BackColor = System.Drawing.SystemColors.Window
        Me.txtKC.Blokirano = False
        Me.txtKC.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKC.BojaGreska = System.Drawing.Color.Red
        Me.txtKC.BrojDecimala = 0
        Me.txtKC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtKC.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKC.Greska = False
        Me.txtKC.Location = New System.Drawing.Point(76, 85)
        Me.txtKC.MaxLength = 2
        Me.txtKC.Name = "txtKC"
        Me.txtKC.NumberOnly = False
        Me.txtKC.SelectOnEnter = True
        Me.txtKC.Size = New System.Drawing.Size(40, 22)
        Me.txtKC.TabIndex = 3
        Me.txtKC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtKC.TotalnoBlokirano = False
        Me.txtKC.UseFocusColor = True
        '
        'dtDatumKC
        '
        Me.dtDatumKC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtDatumKC.CustomFormat = "dd.MM.yyyy"
        Me.dtDatumKC.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatumKC.Location = New System.Drawing.Point(255, 85)
        Me.dtDatumKC.Name = "dtDatumKC"
        Me.dtDatumKC.Size = New System.Drawing.Size(123, 22)
        Me.dtDatumKC.TabIndex = 4
        '
        'lblKCDatum
        '
        Me.lblKCDatum.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblKCDatum.Location = New System.Drawing.Point(136, 88)
        Me.lblKCDatum.Name = "lblKCDatum"
        Me.lblKCDatum.Size = New System.Drawing.Size(113, 18)
        Me.lblKCDatum.TabIndex = 0
        Me.lblKCDatum.Text = "Rok za predaju JCI:"
        Me.lblKCDatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmNoviDokument
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(538, 347)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.lblNaslov)
        Me.Controls.Add(Me.cmdSDList)
        Me.Controls.Add(Me.cmdNaimenovanja)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNoviDokument"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NOVI DOKUMENT"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As Logistic.Controls.PanelEx
    Friend WithEvents cmdAdresar As Logistic.Controls.ButtonEx
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbPosaoVrsta As System.Windows.Forms.ComboBox
    Friend WithEvents lblVrstaPosla As System.Windows.Forms.Label
    Friend WithEvents lblPodvrsta As System.Windows.Forms.Label
    Friend WithEvents lblPostupak As System.Windows.Forms.Label
    Friend WithEvents cmbPosaoPodvrsta As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPostupak As System.Windows.Forms.ComboBox
    Friend WithEvents PanelEx2 As Logistic.Controls.PanelEx
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ttNoviDokument As System.Windows.Forms.ToolTip
    Friend WithEvents txtOpis As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPozicija As Logistic.Controls.TextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents cmdOK As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdNaimenovanja As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSDList As Logistic.Controls.ButtonEx
    Friend WithEvents txtKC As Logistic.Controls.TextBoxEx
    Friend WithEvents lblKC As System.Windows.Forms.Label
    Friend WithEvents dtDatumKC As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblKCDatum As System.Windows.Forms.Label
    Friend WithEvents lblNaslov As System.Windows.Forms.Label

End Class
