<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNaprednaPretraga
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

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPIBR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivR8 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPIBR8 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivR14 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPIBR14 As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBrojVozila As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBrojPrikolice As Logistic.Controls.TextBoxEx
    Friend WithEvents txtVrstaPrevoza As Logistic.Controls.TextBoxEx
    Friend WithEvents txtCI As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTarifnaOznaka As Logistic.Controls.TextBoxEx
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents txtR40Broj As Logistic.Controls.TextBoxEx
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtR49Broj As Logistic.Controls.TextBoxEx
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents txtR44Vrsta As Logistic.Controls.TextBoxEx
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents txtR44Broj As Logistic.Controls.TextBoxEx
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtTrgovackiNaziv As Logistic.Controls.TextBoxEx
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label8 = New System.Windows.Forms.Label
        Me.Line1 = New Logistic.Controls.Line
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Line2 = New Logistic.Controls.Line
        Me.Label2 = New System.Windows.Forms.Label
        Me.Line3 = New Logistic.Controls.Line
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPIBR2 = New Logistic.Controls.TextBoxEx
        Me.txtNazivR2 = New Logistic.Controls.TextBoxEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNazivR8 = New Logistic.Controls.TextBoxEx
        Me.txtPIBR8 = New Logistic.Controls.TextBoxEx
        Me.txtNazivR14 = New Logistic.Controls.TextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPIBR14 = New Logistic.Controls.TextBoxEx
        Me.Line5 = New Logistic.Controls.Line
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdOk = New Logistic.Controls.ButtonEx
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.Line4 = New Logistic.Controls.Line
        Me.Line6 = New Logistic.Controls.Line
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtBrojVozila = New Logistic.Controls.TextBoxEx
        Me.txtBrojPrikolice = New Logistic.Controls.TextBoxEx
        Me.txtVrstaPrevoza = New Logistic.Controls.TextBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.Line7 = New Logistic.Controls.Line
        Me.Line8 = New Logistic.Controls.Line
        Me.txtCI = New Logistic.Controls.TextBoxEx
        Me.Label14 = New System.Windows.Forms.Label
        Me.Line9 = New Logistic.Controls.Line
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtTarifnaOznaka = New Logistic.Controls.TextBoxEx
        Me.txtTrgovackiNaziv = New Logistic.Controls.TextBoxEx
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Line10 = New Logistic.Controls.Line
        Me.txtR40Broj = New Logistic.Controls.TextBoxEx
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtR49Broj = New Logistic.Controls.TextBoxEx
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Line11 = New Logistic.Controls.Line
        Me.txtR44Vrsta = New Logistic.Controls.TextBoxEx
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Line12 = New Logistic.Controls.Line
        Me.txtR44Broj = New Logistic.Controls.TextBoxEx
        Me.Label25 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(6, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 18)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "PIB:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 20)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(344, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 164
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(2, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(226, 14)
        Me.Label3.TabIndex = 165
        Me.Label3.Text = "PRIMALAC/POŠILJALAC (RUB. 2)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(2, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(226, 14)
        Me.Label1.TabIndex = 165
        Me.Label1.Text = "PRIMALAC/POŠILJALAC (RUB. 8)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 94)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(344, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line2.TabIndex = 164
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(2, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(226, 14)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "PODNOSILAC (RUB. 14)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 164)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(344, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 164
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(6, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 18)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Naziv:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPIBR2
        '
        Me.txtPIBR2.AcceptsEnter = False
        Me.txtPIBR2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIBR2.Blokirano = False
        Me.txtPIBR2.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIBR2.BojaGreska = System.Drawing.Color.Red
        Me.txtPIBR2.BrojDecimala = 0
        Me.txtPIBR2.FocusColor = System.Drawing.Color.Khaki
        Me.txtPIBR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIBR2.Greska = False
        Me.txtPIBR2.Location = New System.Drawing.Point(54, 24)
        Me.txtPIBR2.MaxLength = 9
        Me.txtPIBR2.Name = "txtPIBR2"
        Me.txtPIBR2.NumberOnly = True
        Me.txtPIBR2.SelectOnEnter = True
        Me.txtPIBR2.Size = New System.Drawing.Size(158, 22)
        Me.txtPIBR2.TabIndex = 1
        Me.txtPIBR2.TotalnoBlokirano = False
        Me.txtPIBR2.UseFocusColor = True
        '
        'txtNazivR2
        '
        Me.txtNazivR2.AcceptsEnter = False
        Me.txtNazivR2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivR2.Blokirano = False
        Me.txtNazivR2.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivR2.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivR2.BrojDecimala = 0
        Me.txtNazivR2.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivR2.Greska = False
        Me.txtNazivR2.Location = New System.Drawing.Point(54, 48)
        Me.txtNazivR2.MaxLength = 80
        Me.txtNazivR2.Name = "txtNazivR2"
        Me.txtNazivR2.NumberOnly = False
        Me.txtNazivR2.SelectOnEnter = True
        Me.txtNazivR2.Size = New System.Drawing.Size(294, 22)
        Me.txtNazivR2.TabIndex = 2
        Me.txtNazivR2.TotalnoBlokirano = False
        Me.txtNazivR2.UseFocusColor = True
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(6, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Naziv:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(6, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 18)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "PIB:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNazivR8
        '
        Me.txtNazivR8.AcceptsEnter = False
        Me.txtNazivR8.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivR8.Blokirano = False
        Me.txtNazivR8.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivR8.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivR8.BrojDecimala = 0
        Me.txtNazivR8.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivR8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivR8.Greska = False
        Me.txtNazivR8.Location = New System.Drawing.Point(54, 122)
        Me.txtNazivR8.MaxLength = 80
        Me.txtNazivR8.Name = "txtNazivR8"
        Me.txtNazivR8.NumberOnly = False
        Me.txtNazivR8.SelectOnEnter = True
        Me.txtNazivR8.Size = New System.Drawing.Size(294, 22)
        Me.txtNazivR8.TabIndex = 4
        Me.txtNazivR8.TotalnoBlokirano = False
        Me.txtNazivR8.UseFocusColor = True
        '
        'txtPIBR8
        '
        Me.txtPIBR8.AcceptsEnter = False
        Me.txtPIBR8.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIBR8.Blokirano = False
        Me.txtPIBR8.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIBR8.BojaGreska = System.Drawing.Color.Red
        Me.txtPIBR8.BrojDecimala = 0
        Me.txtPIBR8.FocusColor = System.Drawing.Color.Khaki
        Me.txtPIBR8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIBR8.Greska = False
        Me.txtPIBR8.Location = New System.Drawing.Point(54, 98)
        Me.txtPIBR8.MaxLength = 9
        Me.txtPIBR8.Name = "txtPIBR8"
        Me.txtPIBR8.NumberOnly = True
        Me.txtPIBR8.SelectOnEnter = True
        Me.txtPIBR8.Size = New System.Drawing.Size(158, 22)
        Me.txtPIBR8.TabIndex = 3
        Me.txtPIBR8.TotalnoBlokirano = False
        Me.txtPIBR8.UseFocusColor = True
        '
        'txtNazivR14
        '
        Me.txtNazivR14.AcceptsEnter = False
        Me.txtNazivR14.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivR14.Blokirano = False
        Me.txtNazivR14.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivR14.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivR14.BrojDecimala = 0
        Me.txtNazivR14.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivR14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivR14.Greska = False
        Me.txtNazivR14.Location = New System.Drawing.Point(54, 192)
        Me.txtNazivR14.MaxLength = 80
        Me.txtNazivR14.Name = "txtNazivR14"
        Me.txtNazivR14.NumberOnly = False
        Me.txtNazivR14.SelectOnEnter = True
        Me.txtNazivR14.Size = New System.Drawing.Size(294, 22)
        Me.txtNazivR14.TabIndex = 6
        Me.txtNazivR14.TotalnoBlokirano = False
        Me.txtNazivR14.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(4, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 18)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "PIB:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(6, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 18)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Naziv:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPIBR14
        '
        Me.txtPIBR14.AcceptsEnter = False
        Me.txtPIBR14.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIBR14.Blokirano = False
        Me.txtPIBR14.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIBR14.BojaGreska = System.Drawing.Color.Red
        Me.txtPIBR14.BrojDecimala = 0
        Me.txtPIBR14.FocusColor = System.Drawing.Color.Khaki
        Me.txtPIBR14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIBR14.Greska = False
        Me.txtPIBR14.Location = New System.Drawing.Point(54, 168)
        Me.txtPIBR14.MaxLength = 9
        Me.txtPIBR14.Name = "txtPIBR14"
        Me.txtPIBR14.NumberOnly = True
        Me.txtPIBR14.SelectOnEnter = True
        Me.txtPIBR14.Size = New System.Drawing.Size(158, 22)
        Me.txtPIBR14.TabIndex = 5
        Me.txtPIBR14.TotalnoBlokirano = False
        Me.txtPIBR14.UseFocusColor = True
        '
        'Line5
        '
        Me.Line5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line5.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(0, 374)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 2
        Me.Line5.Size = New System.Drawing.Size(678, 2)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 320
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label16.Location = New System.Drawing.Point(0, 376)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(678, 20)
        Me.Label16.TabIndex = 319
        Me.Label16.Text = "(F2) - Adresar, Tarifa, Šifarnik    (Enter) - Ok   (Esc) - Izlaz"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdOk.Location = New System.Drawing.Point(534, 348)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(70, 24)
        Me.cmdOk.TabIndex = 12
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(606, 348)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.TabIndex = 13
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line4.Horizontalna = False
        Me.Line4.Location = New System.Drawing.Point(352, 4)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(1, 336)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 164
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Line6
        '
        Me.Line6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(3, 343)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(675, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line6.TabIndex = 164
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(356, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Broj vozila:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(356, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 22)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Broj prikolice:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(575, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 22)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Vrsta:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrojVozila
        '
        Me.txtBrojVozila.AcceptsEnter = False
        Me.txtBrojVozila.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojVozila.Blokirano = False
        Me.txtBrojVozila.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojVozila.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojVozila.BrojDecimala = 0
        Me.txtBrojVozila.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojVozila.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojVozila.Greska = False
        Me.txtBrojVozila.Location = New System.Drawing.Point(436, 24)
        Me.txtBrojVozila.MaxLength = 15
        Me.txtBrojVozila.Name = "txtBrojVozila"
        Me.txtBrojVozila.NumberOnly = False
        Me.txtBrojVozila.SelectOnEnter = True
        Me.txtBrojVozila.Size = New System.Drawing.Size(138, 22)
        Me.txtBrojVozila.TabIndex = 7
        Me.txtBrojVozila.TotalnoBlokirano = False
        Me.txtBrojVozila.UseFocusColor = True
        '
        'txtBrojPrikolice
        '
        Me.txtBrojPrikolice.AcceptsEnter = False
        Me.txtBrojPrikolice.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojPrikolice.Blokirano = False
        Me.txtBrojPrikolice.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojPrikolice.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojPrikolice.BrojDecimala = 0
        Me.txtBrojPrikolice.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojPrikolice.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojPrikolice.Greska = False
        Me.txtBrojPrikolice.Location = New System.Drawing.Point(436, 48)
        Me.txtBrojPrikolice.MaxLength = 15
        Me.txtBrojPrikolice.Name = "txtBrojPrikolice"
        Me.txtBrojPrikolice.NumberOnly = False
        Me.txtBrojPrikolice.SelectOnEnter = True
        Me.txtBrojPrikolice.Size = New System.Drawing.Size(138, 22)
        Me.txtBrojPrikolice.TabIndex = 8
        Me.txtBrojPrikolice.TotalnoBlokirano = False
        Me.txtBrojPrikolice.UseFocusColor = True
        '
        'txtVrstaPrevoza
        '
        Me.txtVrstaPrevoza.AcceptsEnter = False
        Me.txtVrstaPrevoza.BackColor = System.Drawing.SystemColors.Window
        Me.txtVrstaPrevoza.Blokirano = False
        Me.txtVrstaPrevoza.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtVrstaPrevoza.BojaGreska = System.Drawing.Color.Red
        Me.txtVrstaPrevoza.BrojDecimala = 0
        Me.txtVrstaPrevoza.FocusColor = System.Drawing.Color.Khaki
        Me.txtVrstaPrevoza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVrstaPrevoza.Greska = False
        Me.txtVrstaPrevoza.Location = New System.Drawing.Point(615, 49)
        Me.txtVrstaPrevoza.MaxLength = 2
        Me.txtVrstaPrevoza.Name = "txtVrstaPrevoza"
        Me.txtVrstaPrevoza.NumberOnly = False
        Me.txtVrstaPrevoza.SelectOnEnter = True
        Me.txtVrstaPrevoza.Size = New System.Drawing.Size(62, 22)
        Me.txtVrstaPrevoza.TabIndex = 8
        Me.txtVrstaPrevoza.TotalnoBlokirano = False
        Me.txtVrstaPrevoza.UseFocusColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(356, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(226, 14)
        Me.Label13.TabIndex = 165
        Me.Label13.Text = "PREVOZNO SREDSTVO"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(358, 20)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(318, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line7.TabIndex = 164
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line8.Horizontalna = True
        Me.Line8.Location = New System.Drawing.Point(358, 74)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(318, 1)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line8.TabIndex = 164
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'txtCI
        '
        Me.txtCI.AcceptsEnter = False
        Me.txtCI.BackColor = System.Drawing.SystemColors.Window
        Me.txtCI.Blokirano = False
        Me.txtCI.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtCI.BojaGreska = System.Drawing.Color.Red
        Me.txtCI.BrojDecimala = 0
        Me.txtCI.FocusColor = System.Drawing.Color.Khaki
        Me.txtCI.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCI.Greska = False
        Me.txtCI.Location = New System.Drawing.Point(436, 78)
        Me.txtCI.MaxLength = 5
        Me.txtCI.Name = "txtCI"
        Me.txtCI.NumberOnly = False
        Me.txtCI.SelectOnEnter = True
        Me.txtCI.Size = New System.Drawing.Size(138, 22)
        Me.txtCI.TabIndex = 9
        Me.txtCI.TotalnoBlokirano = False
        Me.txtCI.UseFocusColor = True
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(356, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 22)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "CI:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line9
        '
        Me.Line9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(358, 121)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(318, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line9.TabIndex = 164
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(356, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(226, 14)
        Me.Label15.TabIndex = 165
        Me.Label15.Text = "PODACI O ROBI"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label17.Location = New System.Drawing.Point(356, 128)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 18)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "TO:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTarifnaOznaka
        '
        Me.txtTarifnaOznaka.AcceptsEnter = False
        Me.txtTarifnaOznaka.BackColor = System.Drawing.SystemColors.Window
        Me.txtTarifnaOznaka.Blokirano = False
        Me.txtTarifnaOznaka.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTarifnaOznaka.BojaGreska = System.Drawing.Color.Red
        Me.txtTarifnaOznaka.BrojDecimala = 0
        Me.txtTarifnaOznaka.FocusColor = System.Drawing.Color.Khaki
        Me.txtTarifnaOznaka.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifnaOznaka.Greska = False
        Me.txtTarifnaOznaka.Location = New System.Drawing.Point(436, 124)
        Me.txtTarifnaOznaka.MaxLength = 14
        Me.txtTarifnaOznaka.Name = "txtTarifnaOznaka"
        Me.txtTarifnaOznaka.NumberOnly = False
        Me.txtTarifnaOznaka.SelectOnEnter = True
        Me.txtTarifnaOznaka.Size = New System.Drawing.Size(240, 22)
        Me.txtTarifnaOznaka.TabIndex = 10
        Me.txtTarifnaOznaka.TotalnoBlokirano = False
        Me.txtTarifnaOznaka.UseFocusColor = True
        '
        'txtTrgovackiNaziv
        '
        Me.txtTrgovackiNaziv.AcceptsEnter = False
        Me.txtTrgovackiNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrgovackiNaziv.Blokirano = False
        Me.txtTrgovackiNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTrgovackiNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtTrgovackiNaziv.BrojDecimala = 0
        Me.txtTrgovackiNaziv.FocusColor = System.Drawing.Color.Khaki
        Me.txtTrgovackiNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTrgovackiNaziv.Greska = False
        Me.txtTrgovackiNaziv.Location = New System.Drawing.Point(358, 168)
        Me.txtTrgovackiNaziv.MaxLength = 300
        Me.txtTrgovackiNaziv.Multiline = True
        Me.txtTrgovackiNaziv.Name = "txtTrgovackiNaziv"
        Me.txtTrgovackiNaziv.NumberOnly = False
        Me.txtTrgovackiNaziv.SelectOnEnter = True
        Me.txtTrgovackiNaziv.Size = New System.Drawing.Size(318, 46)
        Me.txtTrgovackiNaziv.TabIndex = 11
        Me.txtTrgovackiNaziv.TotalnoBlokirano = False
        Me.txtTrgovackiNaziv.UseFocusColor = True
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(358, 150)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 18)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Trgovački naziv:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label19.Location = New System.Drawing.Point(2, 217)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(226, 14)
        Me.Label19.TabIndex = 322
        Me.Label19.Text = "Prethodna isprava (RUB. 40)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line10
        '
        Me.Line10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line10.Horizontalna = True
        Me.Line10.Location = New System.Drawing.Point(2, 231)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(344, 1)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line10.TabIndex = 321
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        '
        'txtR40Broj
        '
        Me.txtR40Broj.AcceptsEnter = False
        Me.txtR40Broj.BackColor = System.Drawing.SystemColors.Window
        Me.txtR40Broj.Blokirano = False
        Me.txtR40Broj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtR40Broj.BojaGreska = System.Drawing.Color.Red
        Me.txtR40Broj.BrojDecimala = 0
        Me.txtR40Broj.FocusColor = System.Drawing.Color.Khaki
        Me.txtR40Broj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtR40Broj.Greska = False
        Me.txtR40Broj.Location = New System.Drawing.Point(54, 235)
        Me.txtR40Broj.MaxLength = 80
        Me.txtR40Broj.Name = "txtR40Broj"
        Me.txtR40Broj.NumberOnly = False
        Me.txtR40Broj.SelectOnEnter = True
        Me.txtR40Broj.Size = New System.Drawing.Size(294, 22)
        Me.txtR40Broj.TabIndex = 323
        Me.txtR40Broj.TotalnoBlokirano = False
        Me.txtR40Broj.UseFocusColor = True
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label20.Location = New System.Drawing.Point(6, 237)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 18)
        Me.Label20.TabIndex = 324
        Me.Label20.Text = "Broj:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtR49Broj
        '
        Me.txtR49Broj.AcceptsEnter = False
        Me.txtR49Broj.BackColor = System.Drawing.SystemColors.Window
        Me.txtR49Broj.Blokirano = False
        Me.txtR49Broj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtR49Broj.BojaGreska = System.Drawing.Color.Red
        Me.txtR49Broj.BrojDecimala = 0
        Me.txtR49Broj.FocusColor = System.Drawing.Color.Khaki
        Me.txtR49Broj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtR49Broj.Greska = False
        Me.txtR49Broj.Location = New System.Drawing.Point(66, 315)
        Me.txtR49Broj.MaxLength = 80
        Me.txtR49Broj.Name = "txtR49Broj"
        Me.txtR49Broj.NumberOnly = False
        Me.txtR49Broj.SelectOnEnter = True
        Me.txtR49Broj.Size = New System.Drawing.Size(282, 22)
        Me.txtR49Broj.TabIndex = 327
        Me.txtR49Broj.TotalnoBlokirano = False
        Me.txtR49Broj.UseFocusColor = True
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(6, 317)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 18)
        Me.Label21.TabIndex = 328
        Me.Label21.Text = "Mag.broj:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label22.Location = New System.Drawing.Point(2, 297)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(226, 14)
        Me.Label22.TabIndex = 326
        Me.Label22.Text = "Magacinski broj (RUB. 49)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line11
        '
        Me.Line11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line11.Horizontalna = True
        Me.Line11.Location = New System.Drawing.Point(2, 311)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(344, 1)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line11.TabIndex = 325
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line1"
        '
        'txtR44Vrsta
        '
        Me.txtR44Vrsta.AcceptsEnter = False
        Me.txtR44Vrsta.BackColor = System.Drawing.SystemColors.Window
        Me.txtR44Vrsta.Blokirano = False
        Me.txtR44Vrsta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtR44Vrsta.BojaGreska = System.Drawing.Color.Red
        Me.txtR44Vrsta.BrojDecimala = 0
        Me.txtR44Vrsta.FocusColor = System.Drawing.Color.Khaki
        Me.txtR44Vrsta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtR44Vrsta.Greska = False
        Me.txtR44Vrsta.Location = New System.Drawing.Point(422, 237)
        Me.txtR44Vrsta.MaxLength = 80
        Me.txtR44Vrsta.Name = "txtR44Vrsta"
        Me.txtR44Vrsta.NumberOnly = False
        Me.txtR44Vrsta.SelectOnEnter = True
        Me.txtR44Vrsta.Size = New System.Drawing.Size(61, 22)
        Me.txtR44Vrsta.TabIndex = 331
        Me.txtR44Vrsta.TotalnoBlokirano = False
        Me.txtR44Vrsta.UseFocusColor = True
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label23.Location = New System.Drawing.Point(362, 239)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 18)
        Me.Label23.TabIndex = 332
        Me.Label23.Text = "Vrsta:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label24.Location = New System.Drawing.Point(358, 219)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(226, 14)
        Me.Label24.TabIndex = 330
        Me.Label24.Text = "Priložena isprava (RUB. 44)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line12
        '
        Me.Line12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line12.Horizontalna = True
        Me.Line12.Location = New System.Drawing.Point(358, 233)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(318, 1)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line12.TabIndex = 329
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line1"
        '
        'txtR44Broj
        '
        Me.txtR44Broj.AcceptsEnter = False
        Me.txtR44Broj.BackColor = System.Drawing.SystemColors.Window
        Me.txtR44Broj.Blokirano = False
        Me.txtR44Broj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtR44Broj.BojaGreska = System.Drawing.Color.Red
        Me.txtR44Broj.BrojDecimala = 0
        Me.txtR44Broj.FocusColor = System.Drawing.Color.Khaki
        Me.txtR44Broj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtR44Broj.Greska = False
        Me.txtR44Broj.Location = New System.Drawing.Point(422, 262)
        Me.txtR44Broj.MaxLength = 80
        Me.txtR44Broj.Name = "txtR44Broj"
        Me.txtR44Broj.NumberOnly = False
        Me.txtR44Broj.SelectOnEnter = True
        Me.txtR44Broj.Size = New System.Drawing.Size(254, 22)
        Me.txtR44Broj.TabIndex = 333
        Me.txtR44Broj.TotalnoBlokirano = False
        Me.txtR44Broj.UseFocusColor = True
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label25.Location = New System.Drawing.Point(362, 263)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 18)
        Me.Label25.TabIndex = 334
        Me.Label25.Text = "Broj:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmNaprednaPretraga
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(678, 396)
        Me.Controls.Add(Me.txtR44Broj)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtR44Vrsta)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Line12)
        Me.Controls.Add(Me.txtR49Broj)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Line11)
        Me.Controls.Add(Me.txtR40Broj)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.txtPIBR2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNazivR2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNazivR8)
        Me.Controls.Add(Me.txtPIBR8)
        Me.Controls.Add(Me.txtNazivR14)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtPIBR14)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtBrojVozila)
        Me.Controls.Add(Me.txtBrojPrikolice)
        Me.Controls.Add(Me.txtVrstaPrevoza)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.txtCI)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtTarifnaOznaka)
        Me.Controls.Add(Me.txtTrgovackiNaziv)
        Me.Controls.Add(Me.Label18)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNaprednaPretraga"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NAPREDNA PRETRAGA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
