<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodesiRubriku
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
        Me.components = New System.ComponentModel.Container()
        Me.txtMaxDuzina = New Logistic.Controls.TextBoxEx()
        Me.txtSifra = New System.Windows.Forms.TextBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Line128 = New Logistic.Controls.Line()
        Me.cboSifarnik = New System.Windows.Forms.ComboBox()
        Me.txtNaziv = New System.Windows.Forms.TextBox()
        Me.cboBlokada = New System.Windows.Forms.ComboBox()
        Me.cboKalkulator = New System.Windows.Forms.ComboBox()
        Me.txtFont = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblObrazacPostupak = New System.Windows.Forms.Label()
        Me.lblRubrika = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPredefinisanTekst = New System.Windows.Forms.TextBox()
        Me.txtPravilnik = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Line6 = New Logistic.Controls.Line()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdOk = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.cmdFont = New Logistic.Controls.ButtonEx()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'txtMaxDuzina
        '
        Me.txtMaxDuzina.AcceptsEnter = False
        Me.txtMaxDuzina.BackColor = System.Drawing.SystemColors.Window
        Me.txtMaxDuzina.Blokirano = False
        Me.txtMaxDuzina.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMaxDuzina.BojaGreska = System.Drawing.Color.Red
        Me.txtMaxDuzina.BrojDecimala = 0
        Me.txtMaxDuzina.FocusColor = System.Drawing.SystemColors.Window
        Me.txtMaxDuzina.Greska = False
        Me.txtMaxDuzina.Location = New System.Drawing.Point(408, 74)
        Me.txtMaxDuzina.Name = "txtMaxDuzina"
        Me.txtMaxDuzina.NumberOnly = True
        Me.txtMaxDuzina.SelectOnEnter = False
        Me.txtMaxDuzina.Size = New System.Drawing.Size(78, 22)
        Me.txtMaxDuzina.TabIndex = 5
        Me.txtMaxDuzina.Text = ""
        Me.txtMaxDuzina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TTip.SetToolTip(Me.txtMaxDuzina, "Maksimalna dužina unetog teksta. (ne sme prelaziti dužinu predviđenu u strukturi baze podataka!)")
        Me.txtMaxDuzina.TotalnoBlokirano = False
        Me.txtMaxDuzina.UseFocusColor = False
        '
        'txtSifra
        '
        Me.txtSifra.Location = New System.Drawing.Point(76, 126)
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Size = New System.Drawing.Size(90, 22)
        Me.txtSifra.TabIndex = 7
        Me.txtSifra.Text = ""
        Me.TTip.SetToolTip(Me.txtSifra, "Polje za upis šifre iz šifarnika.")
        '
        'Label207
        '
        Me.Label207.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label207.Location = New System.Drawing.Point(4, 52)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(68, 22)
        Me.Label207.TabIndex = 282
        Me.Label207.Text = "Font:"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label207.Visible = False
        '
        'Label208
        '
        Me.Label208.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label208.Location = New System.Drawing.Point(4, 74)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(68, 22)
        Me.Label208.TabIndex = 283
        Me.Label208.Text = "Blokirano:"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label209
        '
        Me.Label209.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label209.Location = New System.Drawing.Point(138, 74)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(66, 22)
        Me.Label209.TabIndex = 278
        Me.Label209.Text = "Kalkulator:"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label210
        '
        Me.Label210.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label210.Location = New System.Drawing.Point(4, 102)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(68, 22)
        Me.Label210.TabIndex = 277
        Me.Label210.Text = "Šifarnik tip:"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label211
        '
        Me.Label211.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label211.Location = New System.Drawing.Point(8, 126)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(64, 22)
        Me.Label211.TabIndex = 279
        Me.Label211.Text = "Polje šifra:"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label212
        '
        Me.Label212.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label212.Location = New System.Drawing.Point(4, 150)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(68, 22)
        Me.Label212.TabIndex = 281
        Me.Label212.Text = "Polje naziv:"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line128
        '
        Me.Line128.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line128.Horizontalna = True
        Me.Line128.Location = New System.Drawing.Point(4, 98)
        Me.Line128.Name = "Line128"
        Me.Line128.Sirina = 1
        Me.Line128.Size = New System.Drawing.Size(482, 1)
        Me.Line128.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line128.TabIndex = 287
        Me.Line128.TabStop = False
        Me.Line128.Text = "Line1"
        '
        'cboSifarnik
        '
        Me.cboSifarnik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSifarnik.Location = New System.Drawing.Point(76, 102)
        Me.cboSifarnik.Name = "cboSifarnik"
        Me.cboSifarnik.Size = New System.Drawing.Size(412, 22)
        Me.cboSifarnik.TabIndex = 6
        Me.TTip.SetToolTip(Me.cboSifarnik, "Tip šifarnika koji je na raspolaganju kao pomo? za unos podataka.")
        '
        'txtNaziv
        '
        Me.txtNaziv.Location = New System.Drawing.Point(76, 150)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(90, 22)
        Me.txtNaziv.TabIndex = 8
        Me.txtNaziv.Text = ""
        Me.TTip.SetToolTip(Me.txtNaziv, "Polje za upis naziva iz šifarnika.")
        '
        'cboBlokada
        '
        Me.cboBlokada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBlokada.Location = New System.Drawing.Point(76, 74)
        Me.cboBlokada.Name = "cboBlokada"
        Me.cboBlokada.Size = New System.Drawing.Size(58, 22)
        Me.cboBlokada.TabIndex = 3
        Me.TTip.SetToolTip(Me.cboBlokada, "Izaberi da li je polje u statusu blokirano ili ne.")
        '
        'cboKalkulator
        '
        Me.cboKalkulator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKalkulator.Location = New System.Drawing.Point(206, 74)
        Me.cboKalkulator.Name = "cboKalkulator"
        Me.cboKalkulator.Size = New System.Drawing.Size(58, 22)
        Me.cboKalkulator.TabIndex = 4
        Me.TTip.SetToolTip(Me.cboKalkulator, "Da li se kalkulator stavlja na raspolaganje kao pomo?.")
        '
        'txtFont
        '
        Me.txtFont.BackColor = System.Drawing.Color.White
        Me.txtFont.Location = New System.Drawing.Point(76, 50)
        Me.txtFont.Name = "txtFont"
        Me.txtFont.ReadOnly = True
        Me.txtFont.Size = New System.Drawing.Size(380, 22)
        Me.txtFont.TabIndex = 1
        Me.txtFont.Text = ""
        Me.TTip.SetToolTip(Me.txtFont, "Font za polje.")
        Me.txtFont.Visible = False
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label89.Location = New System.Drawing.Point(330, 74)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(76, 22)
        Me.Label89.TabIndex = 280
        Me.Label89.Text = "Max. dužina:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 16)
        Me.Label1.TabIndex = 282
        Me.Label1.Text = "Obrazac:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(4, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 16)
        Me.Label2.TabIndex = 283
        Me.Label2.Text = "Rubrika:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblObrazacPostupak
        '
        Me.lblObrazacPostupak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObrazacPostupak.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblObrazacPostupak.Location = New System.Drawing.Point(76, 4)
        Me.lblObrazacPostupak.Name = "lblObrazacPostupak"
        Me.lblObrazacPostupak.Size = New System.Drawing.Size(330, 16)
        Me.lblObrazacPostupak.TabIndex = 282
        Me.lblObrazacPostupak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRubrika
        '
        Me.lblRubrika.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRubrika.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRubrika.Location = New System.Drawing.Point(76, 26)
        Me.lblRubrika.Name = "lblRubrika"
        Me.lblRubrika.Size = New System.Drawing.Size(412, 16)
        Me.lblRubrika.TabIndex = 282
        Me.lblRubrika.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(4, 46)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(482, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 287
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(4, 176)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(482, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line2.TabIndex = 287
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 409)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(490, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 291
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 411)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(490, 23)
        Me.Label4.TabIndex = 290
        Me.Label4.Text = "(ENTER) - Ok    (Esc) - Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPredefinisanTekst
        '
        Me.txtPredefinisanTekst.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.txtPredefinisanTekst.AutoSize = False
        Me.txtPredefinisanTekst.Location = New System.Drawing.Point(2, 194)
        Me.txtPredefinisanTekst.Multiline = True
        Me.txtPredefinisanTekst.Name = "txtPredefinisanTekst"
        Me.txtPredefinisanTekst.Size = New System.Drawing.Size(484, 82)
        Me.txtPredefinisanTekst.TabIndex = 9
        Me.txtPredefinisanTekst.Text = ""
        Me.TTip.SetToolTip(Me.txtPredefinisanTekst, "Predefinisan tekst za rubriku.")
        '
        'txtPravilnik
        '
        Me.txtPravilnik.AutoSize = False
        Me.txtPravilnik.Location = New System.Drawing.Point(2, 298)
        Me.txtPravilnik.Multiline = True
        Me.txtPravilnik.Name = "txtPravilnik"
        Me.txtPravilnik.Size = New System.Drawing.Size(484, 78)
        Me.txtPravilnik.TabIndex = 10
        Me.txtPravilnik.Text = ""
        Me.TTip.SetToolTip(Me.txtPravilnik, "Tekst iz pravilnika o popunjvanju obrazaca koji se odnosi na izabranu rubriku.")
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(2, 178)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 16)
        Me.Label3.TabIndex = 306
        Me.Label3.Text = "Predefinisan tekst:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line6
        '
        Me.Line6.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Line6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(4, 280)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(482, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line6.TabIndex = 308
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(2, 282)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 16)
        Me.Label5.TabIndex = 307
        Me.Label5.Text = "Pravilnik:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.cmdOk.Location = New System.Drawing.Point(346, 382)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(70, 24)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdOk.TabIndex = 310
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TTip.SetToolTip(Me.cmdOk, "Snimi podatke.")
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(418, 382)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzlaz.TabIndex = 309
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TTip.SetToolTip(Me.cmdIzlaz, "Izlaz bez snimanja.")
        '
        'cmdFont
        '
        Me.cmdFont.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdFont.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdFont.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdFont.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdFont.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdFont.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFont.Curvature = 4
        Me.cmdFont.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdFont.DropDownMenu = Nothing
        Me.cmdFont.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdFont.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdFont.Icon = Nothing
        Me.cmdFont.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdFont.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdFont.Location = New System.Drawing.Point(458, 50)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(30, 22)
        Me.cmdFont.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdFont.TabIndex = 310
        Me.cmdFont.Text = "..."
        Me.cmdFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdFont.Visible = False
        '
        'frmPodesiRubriku
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(490, 434)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.txtPredefinisanTekst)
        Me.Controls.Add(Me.txtPravilnik)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtMaxDuzina)
        Me.Controls.Add(Me.txtSifra)
        Me.Controls.Add(Me.Label207)
        Me.Controls.Add(Me.Label208)
        Me.Controls.Add(Me.Label209)
        Me.Controls.Add(Me.Label210)
        Me.Controls.Add(Me.Label211)
        Me.Controls.Add(Me.Label212)
        Me.Controls.Add(Me.Line128)
        Me.Controls.Add(Me.cboSifarnik)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.cboBlokada)
        Me.Controls.Add(Me.cboKalkulator)
        Me.Controls.Add(Me.txtFont)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblObrazacPostupak)
        Me.Controls.Add(Me.lblRubrika)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.cmdFont)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPodesiRubriku"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PODESI RUBRIKU"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtMaxDuzina As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSifra As System.Windows.Forms.TextBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Line128 As Logistic.Controls.Line
    Friend WithEvents cboSifarnik As System.Windows.Forms.ComboBox
    Friend WithEvents txtNaziv As System.Windows.Forms.TextBox
    Friend WithEvents cboBlokada As System.Windows.Forms.ComboBox
    Friend WithEvents cboKalkulator As System.Windows.Forms.ComboBox
    Friend WithEvents txtFont As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblObrazacPostupak As System.Windows.Forms.Label
    Friend WithEvents lblRubrika As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPredefinisanTekst As System.Windows.Forms.TextBox
    Friend WithEvents txtPravilnik As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdFont As Logistic.Controls.ButtonEx
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
End Class
