<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInicijalizacija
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

    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtNazivPreduzeca As Logistic.Controls.TextBoxEx
    Friend WithEvents txtAdresaPreduzeca As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPIBPreduzeca As Logistic.Controls.TextBoxEx
    Friend WithEvents txtUserNameAdmin As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPassAdmin As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPassAdminPotvrda As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPrezimeAdmin As Logistic.Controls.TextBoxEx
    Friend WithEvents txtImeAdmin As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivOJ As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSifraOJ As Logistic.Controls.TextBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtJMBG As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKontaktOsoba As Logistic.Controls.TextBoxEx
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtMestoOJ As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Label16 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Line1 = New Logistic.Controls.Line
        Me.txtNazivPreduzeca = New Logistic.Controls.TextBoxEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAdresaPreduzeca = New Logistic.Controls.TextBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPIBPreduzeca = New Logistic.Controls.TextBoxEx
        Me.Line2 = New Logistic.Controls.Line
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Line3 = New Logistic.Controls.Line
        Me.Line4 = New Logistic.Controls.Line
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUserNameAdmin = New Logistic.Controls.TextBoxEx
        Me.txtPassAdmin = New Logistic.Controls.TextBoxEx
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPassAdminPotvrda = New Logistic.Controls.TextBoxEx
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPrezimeAdmin = New Logistic.Controls.TextBoxEx
        Me.txtImeAdmin = New Logistic.Controls.TextBoxEx
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtMestoOJ = New Logistic.Controls.TextBoxEx
        Me.txtNazivOJ = New Logistic.Controls.TextBoxEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtSifraOJ = New Logistic.Controls.TextBoxEx
        Me.txtJMBG = New Logistic.Controls.TextBoxEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtKontaktOsoba = New Logistic.Controls.TextBoxEx
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmdOk = New Logistic.Controls.ButtonEx
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.Line5 = New Logistic.Controls.Line
        Me.Label16 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 24)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(384, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 3
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'txtNazivPreduzeca
        '
        Me.txtNazivPreduzeca.AcceptsEnter = False
        Me.txtNazivPreduzeca.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivPreduzeca.Blokirano = False
        Me.txtNazivPreduzeca.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivPreduzeca.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivPreduzeca.BrojDecimala = 0
        Me.txtNazivPreduzeca.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivPreduzeca.Greska = False
        Me.txtNazivPreduzeca.Location = New System.Drawing.Point(76, 30)
        Me.txtNazivPreduzeca.MaxLength = 200
        Me.txtNazivPreduzeca.Name = "txtNazivPreduzeca"
        Me.txtNazivPreduzeca.NumberOnly = False
        Me.txtNazivPreduzeca.SelectOnEnter = True
        Me.txtNazivPreduzeca.Size = New System.Drawing.Size(308, 22)
        Me.txtNazivPreduzeca.TabIndex = 1
        Me.txtNazivPreduzeca.Text = ""
        Me.txtNazivPreduzeca.TotalnoBlokirano = False
        Me.txtNazivPreduzeca.UseFocusColor = True
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(2, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 22)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Naziv:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(2, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 22)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Adresa:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAdresaPreduzeca
        '
        Me.txtAdresaPreduzeca.AcceptsEnter = False
        Me.txtAdresaPreduzeca.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdresaPreduzeca.Blokirano = False
        Me.txtAdresaPreduzeca.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtAdresaPreduzeca.BojaGreska = System.Drawing.Color.Red
        Me.txtAdresaPreduzeca.BrojDecimala = 0
        Me.txtAdresaPreduzeca.FocusColor = System.Drawing.Color.Khaki
        Me.txtAdresaPreduzeca.Greska = False
        Me.txtAdresaPreduzeca.Location = New System.Drawing.Point(76, 54)
        Me.txtAdresaPreduzeca.MaxLength = 200
        Me.txtAdresaPreduzeca.Name = "txtAdresaPreduzeca"
        Me.txtAdresaPreduzeca.NumberOnly = False
        Me.txtAdresaPreduzeca.SelectOnEnter = True
        Me.txtAdresaPreduzeca.Size = New System.Drawing.Size(308, 22)
        Me.txtAdresaPreduzeca.TabIndex = 2
        Me.txtAdresaPreduzeca.Text = ""
        Me.txtAdresaPreduzeca.TotalnoBlokirano = False
        Me.txtAdresaPreduzeca.UseFocusColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(2, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 22)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "PIB:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPIBPreduzeca
        '
        Me.txtPIBPreduzeca.AcceptsEnter = False
        Me.txtPIBPreduzeca.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIBPreduzeca.Blokirano = False
        Me.txtPIBPreduzeca.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIBPreduzeca.BojaGreska = System.Drawing.Color.Red
        Me.txtPIBPreduzeca.BrojDecimala = 0
        Me.txtPIBPreduzeca.FocusColor = System.Drawing.Color.Khaki
        Me.txtPIBPreduzeca.Greska = False
        Me.txtPIBPreduzeca.Location = New System.Drawing.Point(76, 102)
        Me.txtPIBPreduzeca.MaxLength = 9
        Me.txtPIBPreduzeca.Name = "txtPIBPreduzeca"
        Me.txtPIBPreduzeca.NumberOnly = False
        Me.txtPIBPreduzeca.SelectOnEnter = True
        Me.txtPIBPreduzeca.Size = New System.Drawing.Size(134, 22)
        Me.txtPIBPreduzeca.TabIndex = 3
        Me.txtPIBPreduzeca.Text = ""
        Me.txtPIBPreduzeca.TotalnoBlokirano = False
        Me.txtPIBPreduzeca.UseFocusColor = True
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 388)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(384, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line2.TabIndex = 3
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(4, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(226, 22)
        Me.Label3.TabIndex = 163
        Me.Label3.Text = "PODACI O PREDUZE?U"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(4, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(276, 22)
        Me.Label5.TabIndex = 163
        Me.Label5.Text = "ORGANIZACIONA JEDINICA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 140)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(384, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 3
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(2, 236)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(384, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 3
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(4, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(276, 22)
        Me.Label6.TabIndex = 163
        Me.Label6.Text = "ADMINISTRATORSKI NALOG"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(2, 314)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 22)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Korisničko ime:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserNameAdmin
        '
        Me.txtUserNameAdmin.AcceptsEnter = False
        Me.txtUserNameAdmin.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserNameAdmin.Blokirano = False
        Me.txtUserNameAdmin.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtUserNameAdmin.BojaGreska = System.Drawing.Color.Red
        Me.txtUserNameAdmin.BrojDecimala = 0
        Me.txtUserNameAdmin.FocusColor = System.Drawing.Color.Khaki
        Me.txtUserNameAdmin.Greska = False
        Me.txtUserNameAdmin.Location = New System.Drawing.Point(104, 314)
        Me.txtUserNameAdmin.MaxLength = 20
        Me.txtUserNameAdmin.Name = "txtUserNameAdmin"
        Me.txtUserNameAdmin.NumberOnly = False
        Me.txtUserNameAdmin.SelectOnEnter = True
        Me.txtUserNameAdmin.Size = New System.Drawing.Size(134, 22)
        Me.txtUserNameAdmin.TabIndex = 11
        Me.txtUserNameAdmin.Text = ""
        Me.txtUserNameAdmin.TotalnoBlokirano = False
        Me.txtUserNameAdmin.UseFocusColor = True
        '
        'txtPassAdmin
        '
        Me.txtPassAdmin.AcceptsEnter = False
        Me.txtPassAdmin.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassAdmin.Blokirano = False
        Me.txtPassAdmin.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPassAdmin.BojaGreska = System.Drawing.Color.Red
        Me.txtPassAdmin.BrojDecimala = 0
        Me.txtPassAdmin.FocusColor = System.Drawing.Color.Khaki
        Me.txtPassAdmin.Greska = False
        Me.txtPassAdmin.Location = New System.Drawing.Point(104, 338)
        Me.txtPassAdmin.MaxLength = 20
        Me.txtPassAdmin.Name = "txtPassAdmin"
        Me.txtPassAdmin.NumberOnly = False
        Me.txtPassAdmin.PasswordChar = "*"c
        Me.txtPassAdmin.SelectOnEnter = True
        Me.txtPassAdmin.Size = New System.Drawing.Size(134, 22)
        Me.txtPassAdmin.TabIndex = 12
        Me.txtPassAdmin.Text = ""
        Me.txtPassAdmin.TotalnoBlokirano = False
        Me.txtPassAdmin.UseFocusColor = True
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(2, 338)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 22)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Lozinka:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPassAdminPotvrda
        '
        Me.txtPassAdminPotvrda.AcceptsEnter = False
        Me.txtPassAdminPotvrda.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassAdminPotvrda.Blokirano = False
        Me.txtPassAdminPotvrda.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPassAdminPotvrda.BojaGreska = System.Drawing.Color.Red
        Me.txtPassAdminPotvrda.BrojDecimala = 0
        Me.txtPassAdminPotvrda.FocusColor = System.Drawing.Color.Khaki
        Me.txtPassAdminPotvrda.Greska = False
        Me.txtPassAdminPotvrda.Location = New System.Drawing.Point(104, 362)
        Me.txtPassAdminPotvrda.MaxLength = 20
        Me.txtPassAdminPotvrda.Name = "txtPassAdminPotvrda"
        Me.txtPassAdminPotvrda.NumberOnly = False
        Me.txtPassAdminPotvrda.PasswordChar = "*"c
        Me.txtPassAdminPotvrda.SelectOnEnter = True
        Me.txtPassAdminPotvrda.Size = New System.Drawing.Size(134, 22)
        Me.txtPassAdminPotvrda.TabIndex = 13
        Me.txtPassAdminPotvrda.Text = ""
        Me.txtPassAdminPotvrda.TotalnoBlokirano = False
        Me.txtPassAdminPotvrda.UseFocusColor = True
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(2, 362)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 22)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Potvrdi lozinku:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrezimeAdmin
        '
        Me.txtPrezimeAdmin.AcceptsEnter = False
        Me.txtPrezimeAdmin.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrezimeAdmin.Blokirano = False
        Me.txtPrezimeAdmin.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPrezimeAdmin.BojaGreska = System.Drawing.Color.Red
        Me.txtPrezimeAdmin.BrojDecimala = 0
        Me.txtPrezimeAdmin.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrezimeAdmin.Greska = False
        Me.txtPrezimeAdmin.Location = New System.Drawing.Point(104, 290)
        Me.txtPrezimeAdmin.MaxLength = 100
        Me.txtPrezimeAdmin.Name = "txtPrezimeAdmin"
        Me.txtPrezimeAdmin.NumberOnly = False
        Me.txtPrezimeAdmin.SelectOnEnter = True
        Me.txtPrezimeAdmin.Size = New System.Drawing.Size(280, 22)
        Me.txtPrezimeAdmin.TabIndex = 10
        Me.txtPrezimeAdmin.Text = ""
        Me.txtPrezimeAdmin.TotalnoBlokirano = False
        Me.txtPrezimeAdmin.UseFocusColor = True
        '
        'txtImeAdmin
        '
        Me.txtImeAdmin.AcceptsEnter = False
        Me.txtImeAdmin.BackColor = System.Drawing.SystemColors.Window
        Me.txtImeAdmin.Blokirano = False
        Me.txtImeAdmin.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtImeAdmin.BojaGreska = System.Drawing.Color.Red
        Me.txtImeAdmin.BrojDecimala = 0
        Me.txtImeAdmin.FocusColor = System.Drawing.Color.Khaki
        Me.txtImeAdmin.Greska = False
        Me.txtImeAdmin.Location = New System.Drawing.Point(104, 266)
        Me.txtImeAdmin.MaxLength = 100
        Me.txtImeAdmin.Name = "txtImeAdmin"
        Me.txtImeAdmin.NumberOnly = False
        Me.txtImeAdmin.SelectOnEnter = True
        Me.txtImeAdmin.Size = New System.Drawing.Size(280, 22)
        Me.txtImeAdmin.TabIndex = 9
        Me.txtImeAdmin.Text = ""
        Me.txtImeAdmin.TotalnoBlokirano = False
        Me.txtImeAdmin.UseFocusColor = True
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(2, 266)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 22)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Ime:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(2, 290)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 22)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Prezime:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMestoOJ
        '
        Me.txtMestoOJ.AcceptsEnter = False
        Me.txtMestoOJ.BackColor = System.Drawing.SystemColors.Window
        Me.txtMestoOJ.Blokirano = False
        Me.txtMestoOJ.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMestoOJ.BojaGreska = System.Drawing.Color.Red
        Me.txtMestoOJ.BrojDecimala = 0
        Me.txtMestoOJ.FocusColor = System.Drawing.Color.Khaki
        Me.txtMestoOJ.Greska = False
        Me.txtMestoOJ.Location = New System.Drawing.Point(74, 192)
        Me.txtMestoOJ.MaxLength = 100
        Me.txtMestoOJ.Name = "txtMestoOJ"
        Me.txtMestoOJ.NumberOnly = False
        Me.txtMestoOJ.SelectOnEnter = True
        Me.txtMestoOJ.Size = New System.Drawing.Size(310, 22)
        Me.txtMestoOJ.TabIndex = 7
        Me.txtMestoOJ.Text = ""
        Me.txtMestoOJ.TotalnoBlokirano = False
        Me.txtMestoOJ.UseFocusColor = True
        '
        'txtNazivOJ
        '
        Me.txtNazivOJ.AcceptsEnter = False
        Me.txtNazivOJ.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivOJ.Blokirano = False
        Me.txtNazivOJ.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivOJ.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivOJ.BrojDecimala = 0
        Me.txtNazivOJ.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivOJ.Greska = False
        Me.txtNazivOJ.Location = New System.Drawing.Point(74, 168)
        Me.txtNazivOJ.MaxLength = 100
        Me.txtNazivOJ.Name = "txtNazivOJ"
        Me.txtNazivOJ.NumberOnly = False
        Me.txtNazivOJ.SelectOnEnter = True
        Me.txtNazivOJ.Size = New System.Drawing.Size(310, 22)
        Me.txtNazivOJ.TabIndex = 6
        Me.txtNazivOJ.Text = ""
        Me.txtNazivOJ.TotalnoBlokirano = False
        Me.txtNazivOJ.UseFocusColor = True
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(2, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 22)
        Me.Label13.TabIndex = 164
        Me.Label13.Text = "Naziv:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(2, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 22)
        Me.Label14.TabIndex = 165
        Me.Label14.Text = "Mesto:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(2, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 22)
        Me.Label15.TabIndex = 164
        Me.Label15.Text = "Šifra:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSifraOJ
        '
        Me.txtSifraOJ.AcceptsEnter = False
        Me.txtSifraOJ.BackColor = System.Drawing.SystemColors.Window
        Me.txtSifraOJ.Blokirano = False
        Me.txtSifraOJ.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifraOJ.BojaGreska = System.Drawing.Color.Red
        Me.txtSifraOJ.BrojDecimala = 0
        Me.txtSifraOJ.FocusColor = System.Drawing.Color.Khaki
        Me.txtSifraOJ.Greska = False
        Me.txtSifraOJ.Location = New System.Drawing.Point(74, 144)
        Me.txtSifraOJ.MaxLength = 3
        Me.txtSifraOJ.Name = "txtSifraOJ"
        Me.txtSifraOJ.NumberOnly = False
        Me.txtSifraOJ.SelectOnEnter = True
        Me.txtSifraOJ.Size = New System.Drawing.Size(66, 22)
        Me.txtSifraOJ.TabIndex = 5
        Me.txtSifraOJ.Text = ""
        Me.txtSifraOJ.TotalnoBlokirano = False
        Me.txtSifraOJ.UseFocusColor = True
        '
        'txtJMBG
        '
        Me.txtJMBG.AcceptsEnter = False
        Me.txtJMBG.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMBG.Blokirano = False
        Me.txtJMBG.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtJMBG.BojaGreska = System.Drawing.Color.Red
        Me.txtJMBG.BrojDecimala = 0
        Me.txtJMBG.FocusColor = System.Drawing.Color.Khaki
        Me.txtJMBG.Greska = False
        Me.txtJMBG.Location = New System.Drawing.Point(104, 242)
        Me.txtJMBG.MaxLength = 13
        Me.txtJMBG.Name = "txtJMBG"
        Me.txtJMBG.NumberOnly = False
        Me.txtJMBG.SelectOnEnter = True
        Me.txtJMBG.Size = New System.Drawing.Size(280, 22)
        Me.txtJMBG.TabIndex = 8
        Me.txtJMBG.Text = ""
        Me.txtJMBG.TotalnoBlokirano = False
        Me.txtJMBG.UseFocusColor = True
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(2, 242)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 22)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "JMBG:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKontaktOsoba
        '
        Me.txtKontaktOsoba.AcceptsEnter = False
        Me.txtKontaktOsoba.BackColor = System.Drawing.SystemColors.Window
        Me.txtKontaktOsoba.Blokirano = False
        Me.txtKontaktOsoba.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKontaktOsoba.BojaGreska = System.Drawing.Color.Red
        Me.txtKontaktOsoba.BrojDecimala = 0
        Me.txtKontaktOsoba.FocusColor = System.Drawing.Color.Khaki
        Me.txtKontaktOsoba.Greska = False
        Me.txtKontaktOsoba.Location = New System.Drawing.Point(76, 78)
        Me.txtKontaktOsoba.MaxLength = 80
        Me.txtKontaktOsoba.Name = "txtKontaktOsoba"
        Me.txtKontaktOsoba.NumberOnly = False
        Me.txtKontaktOsoba.SelectOnEnter = True
        Me.txtKontaktOsoba.Size = New System.Drawing.Size(308, 22)
        Me.txtKontaktOsoba.TabIndex = 2
        Me.txtKontaktOsoba.Text = ""
        Me.txtKontaktOsoba.TotalnoBlokirano = False
        Me.txtKontaktOsoba.UseFocusColor = True
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label17.Location = New System.Drawing.Point(2, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 22)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Kontakt:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(142, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 22)
        Me.Label18.TabIndex = 164
        Me.Label18.Text = "*(obavezno dužine 3)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.cmdOk.Location = New System.Drawing.Point(242, 392)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(70, 24)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdOk.TabIndex = 314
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(314, 392)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzlaz.TabIndex = 315
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line5
        '
        Me.Line5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line5.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(0, 418)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 2
        Me.Line5.Size = New System.Drawing.Size(388, 2)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 316
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label16.Location = New System.Drawing.Point(0, 420)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(388, 20)
        Me.Label16.TabIndex = 315
        Me.Label16.Text = "(Enter) - Ok   (Esc) - Izlaz"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmInicijalizacija
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(388, 440)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.txtMestoOJ)
        Me.Controls.Add(Me.txtNazivOJ)
        Me.Controls.Add(Me.txtNazivPreduzeca)
        Me.Controls.Add(Me.txtAdresaPreduzeca)
        Me.Controls.Add(Me.txtPIBPreduzeca)
        Me.Controls.Add(Me.txtUserNameAdmin)
        Me.Controls.Add(Me.txtPassAdmin)
        Me.Controls.Add(Me.txtPassAdminPotvrda)
        Me.Controls.Add(Me.txtPrezimeAdmin)
        Me.Controls.Add(Me.txtImeAdmin)
        Me.Controls.Add(Me.txtSifraOJ)
        Me.Controls.Add(Me.txtJMBG)
        Me.Controls.Add(Me.txtKontaktOsoba)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInicijalizacija"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "INICIJALIZACIJA PROGRAMA"
        Me.ResumeLayout(False)

    End Sub
End Class
