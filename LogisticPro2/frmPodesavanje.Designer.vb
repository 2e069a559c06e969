<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodesavanje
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodesavanje))
        Me.Line1 = New Logistic.Controls.Line()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabPodesavanja = New System.Windows.Forms.TabControl()
        Me.tpgOpsta = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBackupInterval = New Logistic.Controls.TextBoxEx()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Line16 = New Logistic.Controls.Line()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtKontaktBroj = New Logistic.Controls.TextBoxEx()
        Me.txtKontaktOsoba = New Logistic.Controls.TextBoxEx()
        Me.txtAdresaFirme = New Logistic.Controls.TextBoxEx()
        Me.txtNazivFirme = New Logistic.Controls.TextBoxEx()
        Me.txtPIB = New Logistic.Controls.TextBoxEx()
        Me.txtPutanjaBackup = New Logistic.Controls.TextBoxEx()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tpgERP = New System.Windows.Forms.TabPage()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtERPURL = New Logistic.Controls.TextBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line6 = New Logistic.Controls.Line()
        Me.chkUkljuciERP = New System.Windows.Forms.CheckBox()
        Me.cmdLozinka = New Logistic.Controls.ButtonEx()
        Me.Line7 = New Logistic.Controls.Line()
        Me.tpgDokumentacija = New System.Windows.Forms.TabPage()
        Me.chkStampajPoziciju = New System.Windows.Forms.CheckBox()
        Me.txtIntervalPregled = New Logistic.Controls.TextBoxEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtIntervalSnimanja = New Logistic.Controls.TextBoxEx()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Line4 = New Logistic.Controls.Line()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtRokSazeta = New Logistic.Controls.TextBoxEx()
        Me.Line9 = New Logistic.Controls.Line()
        Me.chkPotpisujKorisnika = New System.Windows.Forms.CheckBox()
        Me.Line13 = New Logistic.Controls.Line()
        Me.txtFormatPozicije = New Logistic.Controls.TextBoxEx()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkRubrika3 = New System.Windows.Forms.CheckBox()
        Me.chkKorisnikPregled = New System.Windows.Forms.CheckBox()
        Me.Line14 = New Logistic.Controls.Line()
        Me.tpgEPD = New System.Windows.Forms.TabPage()
        Me.cboEPDTip = New System.Windows.Forms.ComboBox()
        Me.chkKorisnikEPD = New System.Windows.Forms.CheckBox()
        Me.chkLogOUT = New System.Windows.Forms.CheckBox()
        Me.cmdLicencniBroj = New Logistic.Controls.ButtonEx()
        Me.Line15 = New Logistic.Controls.Line()
        Me.Line8 = New Logistic.Controls.Line()
        Me.txtEPDCertURL = New Logistic.Controls.TextBoxEx()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Line5 = New Logistic.Controls.Line()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEPDTimeOUT = New Logistic.Controls.TextBoxEx()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Line11 = New Logistic.Controls.Line()
        Me.Line12 = New Logistic.Controls.Line()
        Me.cmdSnimi = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.tpgNAP = New System.Windows.Forms.TabPage()
        Me.Line10 = New Logistic.Controls.Line()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNAPServiceURL = New Logistic.Controls.TextBoxEx()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tabPodesavanja.SuspendLayout()
        Me.tpgOpsta.SuspendLayout()
        Me.tpgERP.SuspendLayout()
        Me.tpgDokumentacija.SuspendLayout()
        Me.tpgEPD.SuspendLayout()
        Me.tpgNAP.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(4, 22)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(488, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 164
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(226, 22)
        Me.Label3.TabIndex = 165
        Me.Label3.Text = "OPŠTA PODEŠAVANJA"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabPodesavanja
        '
        Me.tabPodesavanja.Controls.Add(Me.tpgOpsta)
        Me.tabPodesavanja.Controls.Add(Me.tpgERP)
        Me.tabPodesavanja.Controls.Add(Me.tpgDokumentacija)
        Me.tabPodesavanja.Controls.Add(Me.tpgEPD)
        Me.tabPodesavanja.Controls.Add(Me.tpgNAP)
        Me.tabPodesavanja.Location = New System.Drawing.Point(2, 2)
        Me.tabPodesavanja.Name = "tabPodesavanja"
        Me.tabPodesavanja.SelectedIndex = 0
        Me.tabPodesavanja.Size = New System.Drawing.Size(504, 305)
        Me.tabPodesavanja.TabIndex = 166
        '
        'tpgOpsta
        '
        Me.tpgOpsta.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.tpgOpsta.Controls.Add(Me.Label23)
        Me.tpgOpsta.Controls.Add(Me.Label22)
        Me.tpgOpsta.Controls.Add(Me.Label21)
        Me.tpgOpsta.Controls.Add(Me.Label20)
        Me.tpgOpsta.Controls.Add(Me.Label19)
        Me.tpgOpsta.Controls.Add(Me.txtBackupInterval)
        Me.tpgOpsta.Controls.Add(Me.Label10)
        Me.tpgOpsta.Controls.Add(Me.Line16)
        Me.tpgOpsta.Controls.Add(Me.Line1)
        Me.tpgOpsta.Controls.Add(Me.Label18)
        Me.tpgOpsta.Controls.Add(Me.Label3)
        Me.tpgOpsta.Controls.Add(Me.txtKontaktBroj)
        Me.tpgOpsta.Controls.Add(Me.txtKontaktOsoba)
        Me.tpgOpsta.Controls.Add(Me.txtAdresaFirme)
        Me.tpgOpsta.Controls.Add(Me.txtNazivFirme)
        Me.tpgOpsta.Controls.Add(Me.txtPIB)
        Me.tpgOpsta.Controls.Add(Me.txtPutanjaBackup)
        Me.tpgOpsta.Controls.Add(Me.Label15)
        Me.tpgOpsta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.tpgOpsta.Location = New System.Drawing.Point(4, 23)
        Me.tpgOpsta.Name = "tpgOpsta"
        Me.tpgOpsta.Size = New System.Drawing.Size(496, 278)
        Me.tpgOpsta.TabIndex = 0
        Me.tpgOpsta.Text = "Opšta podešavanja"
        Me.tpgOpsta.ToolTipText = "Osnovna podešavanja aplikacije."
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label23.Location = New System.Drawing.Point(6, 199)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(153, 22)
        Me.Label23.TabIndex = 330
        Me.Label23.Text = "Kontakt broj:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label22.Location = New System.Drawing.Point(6, 177)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(153, 22)
        Me.Label22.TabIndex = 330
        Me.Label22.Text = "Kontakt osoba/odg.lice:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(6, 155)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(153, 22)
        Me.Label21.TabIndex = 330
        Me.Label21.Text = "Adresa:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label20.Location = New System.Drawing.Point(6, 133)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(153, 22)
        Me.Label20.TabIndex = 330
        Me.Label20.Text = "Naziv:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label19.Location = New System.Drawing.Point(6, 111)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(153, 22)
        Me.Label19.TabIndex = 330
        Me.Label19.Text = "PIB:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBackupInterval
        '
        Me.txtBackupInterval.AcceptsEnter = False
        Me.txtBackupInterval.BackColor = System.Drawing.SystemColors.Window
        Me.txtBackupInterval.Blokirano = False
        Me.txtBackupInterval.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBackupInterval.BojaGreska = System.Drawing.Color.Red
        Me.txtBackupInterval.BrojDecimala = 0
        Me.txtBackupInterval.FocusColor = System.Drawing.Color.Khaki
        Me.txtBackupInterval.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBackupInterval.Greska = False
        Me.txtBackupInterval.Location = New System.Drawing.Point(334, 26)
        Me.txtBackupInterval.MaxLength = 3
        Me.txtBackupInterval.Name = "txtBackupInterval"
        Me.txtBackupInterval.NumberOnly = True
        Me.txtBackupInterval.SelectOnEnter = True
        Me.txtBackupInterval.Size = New System.Drawing.Size(62, 22)
        Me.txtBackupInterval.TabIndex = 0
        Me.txtBackupInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBackupInterval.TotalnoBlokirano = False
        Me.txtBackupInterval.UseFocusColor = True
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(6, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(328, 22)
        Me.Label10.TabIndex = 329
        Me.Label10.Text = "Interval za proveru rezervnih kopija baze podataka (dani):"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line16
        '
        Me.Line16.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line16.Horizontalna = True
        Me.Line16.Location = New System.Drawing.Point(1, 107)
        Me.Line16.Name = "Line16"
        Me.Line16.Sirina = 1
        Me.Line16.Size = New System.Drawing.Size(488, 1)
        Me.Line16.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line16.TabIndex = 164
        Me.Line16.TabStop = False
        Me.Line16.Text = "Line1"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(1, 89)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(226, 22)
        Me.Label18.TabIndex = 165
        Me.Label18.Text = "PODACI O PREDUZE?U"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKontaktBroj
        '
        Me.txtKontaktBroj.AcceptsEnter = False
        Me.txtKontaktBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtKontaktBroj.Blokirano = False
        Me.txtKontaktBroj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKontaktBroj.BojaGreska = System.Drawing.Color.Red
        Me.txtKontaktBroj.BrojDecimala = 0
        Me.txtKontaktBroj.FocusColor = System.Drawing.Color.Khaki
        Me.txtKontaktBroj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKontaktBroj.Greska = False
        Me.txtKontaktBroj.Location = New System.Drawing.Point(160, 199)
        Me.txtKontaktBroj.MaxLength = 30
        Me.txtKontaktBroj.Name = "txtKontaktBroj"
        Me.txtKontaktBroj.NumberOnly = False
        Me.txtKontaktBroj.SelectOnEnter = True
        Me.txtKontaktBroj.Size = New System.Drawing.Size(334, 22)
        Me.txtKontaktBroj.TabIndex = 6
        Me.txtKontaktBroj.TotalnoBlokirano = False
        Me.txtKontaktBroj.UseFocusColor = True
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
        Me.txtKontaktOsoba.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKontaktOsoba.Greska = False
        Me.txtKontaktOsoba.Location = New System.Drawing.Point(160, 177)
        Me.txtKontaktOsoba.MaxLength = 50
        Me.txtKontaktOsoba.Name = "txtKontaktOsoba"
        Me.txtKontaktOsoba.NumberOnly = False
        Me.txtKontaktOsoba.SelectOnEnter = True
        Me.txtKontaktOsoba.Size = New System.Drawing.Size(334, 22)
        Me.txtKontaktOsoba.TabIndex = 5
        Me.txtKontaktOsoba.TotalnoBlokirano = False
        Me.txtKontaktOsoba.UseFocusColor = True
        '
        'txtAdresaFirme
        '
        Me.txtAdresaFirme.AcceptsEnter = False
        Me.txtAdresaFirme.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdresaFirme.Blokirano = False
        Me.txtAdresaFirme.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtAdresaFirme.BojaGreska = System.Drawing.Color.Red
        Me.txtAdresaFirme.BrojDecimala = 0
        Me.txtAdresaFirme.FocusColor = System.Drawing.Color.Khaki
        Me.txtAdresaFirme.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdresaFirme.Greska = False
        Me.txtAdresaFirme.Location = New System.Drawing.Point(160, 155)
        Me.txtAdresaFirme.MaxLength = 50
        Me.txtAdresaFirme.Name = "txtAdresaFirme"
        Me.txtAdresaFirme.NumberOnly = False
        Me.txtAdresaFirme.SelectOnEnter = True
        Me.txtAdresaFirme.Size = New System.Drawing.Size(334, 22)
        Me.txtAdresaFirme.TabIndex = 4
        Me.txtAdresaFirme.TotalnoBlokirano = False
        Me.txtAdresaFirme.UseFocusColor = True
        '
        'txtNazivFirme
        '
        Me.txtNazivFirme.AcceptsEnter = False
        Me.txtNazivFirme.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivFirme.Blokirano = False
        Me.txtNazivFirme.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivFirme.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivFirme.BrojDecimala = 0
        Me.txtNazivFirme.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivFirme.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivFirme.Greska = False
        Me.txtNazivFirme.Location = New System.Drawing.Point(160, 133)
        Me.txtNazivFirme.MaxLength = 50
        Me.txtNazivFirme.Name = "txtNazivFirme"
        Me.txtNazivFirme.NumberOnly = False
        Me.txtNazivFirme.SelectOnEnter = True
        Me.txtNazivFirme.Size = New System.Drawing.Size(334, 22)
        Me.txtNazivFirme.TabIndex = 3
        Me.txtNazivFirme.TotalnoBlokirano = False
        Me.txtNazivFirme.UseFocusColor = True
        '
        'txtPIB
        '
        Me.txtPIB.AcceptsEnter = False
        Me.txtPIB.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIB.Blokirano = False
        Me.txtPIB.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIB.BojaGreska = System.Drawing.Color.Red
        Me.txtPIB.BrojDecimala = 0
        Me.txtPIB.FocusColor = System.Drawing.Color.Khaki
        Me.txtPIB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIB.Greska = False
        Me.txtPIB.Location = New System.Drawing.Point(160, 111)
        Me.txtPIB.MaxLength = 9
        Me.txtPIB.Name = "txtPIB"
        Me.txtPIB.NumberOnly = False
        Me.txtPIB.ReadOnly = True
        Me.txtPIB.SelectOnEnter = True
        Me.txtPIB.Size = New System.Drawing.Size(334, 22)
        Me.txtPIB.TabIndex = 2
        Me.txtPIB.TotalnoBlokirano = True
        Me.txtPIB.UseFocusColor = True
        '
        'txtPutanjaBackup
        '
        Me.txtPutanjaBackup.AcceptsEnter = False
        Me.txtPutanjaBackup.BackColor = System.Drawing.SystemColors.Window
        Me.txtPutanjaBackup.Blokirano = False
        Me.txtPutanjaBackup.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPutanjaBackup.BojaGreska = System.Drawing.Color.Red
        Me.txtPutanjaBackup.BrojDecimala = 0
        Me.txtPutanjaBackup.FocusColor = System.Drawing.Color.Khaki
        Me.txtPutanjaBackup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPutanjaBackup.Greska = False
        Me.txtPutanjaBackup.Location = New System.Drawing.Point(6, 64)
        Me.txtPutanjaBackup.MaxLength = 160
        Me.txtPutanjaBackup.Name = "txtPutanjaBackup"
        Me.txtPutanjaBackup.NumberOnly = False
        Me.txtPutanjaBackup.SelectOnEnter = True
        Me.txtPutanjaBackup.Size = New System.Drawing.Size(486, 22)
        Me.txtPutanjaBackup.TabIndex = 1
        Me.txtPutanjaBackup.TotalnoBlokirano = False
        Me.txtPutanjaBackup.UseFocusColor = True
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(10, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(228, 22)
        Me.Label15.TabIndex = 329
        Me.Label15.Text = "Putanja za snimanje rezervnih kopija:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpgERP
        '
        Me.tpgERP.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.tpgERP.Controls.Add(Me.Line3)
        Me.tpgERP.Controls.Add(Me.Label2)
        Me.tpgERP.Controls.Add(Me.txtERPURL)
        Me.tpgERP.Controls.Add(Me.Label1)
        Me.tpgERP.Controls.Add(Me.Line6)
        Me.tpgERP.Controls.Add(Me.chkUkljuciERP)
        Me.tpgERP.Controls.Add(Me.cmdLozinka)
        Me.tpgERP.Controls.Add(Me.Line7)
        Me.tpgERP.ForeColor = System.Drawing.Color.MidnightBlue
        Me.tpgERP.Location = New System.Drawing.Point(4, 23)
        Me.tpgERP.Name = "tpgERP"
        Me.tpgERP.Size = New System.Drawing.Size(496, 278)
        Me.tpgERP.TabIndex = 1
        Me.tpgERP.Text = "ERP"
        Me.tpgERP.ToolTipText = "Podešavanja za elektronsku razmenu podataka."
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(4, 22)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(488, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 329
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line3"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(346, 22)
        Me.Label2.TabIndex = 330
        Me.Label2.Text = "PODEŠAVANJE ELEKTRONSKE RAZMENE PODATAKA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtERPURL
        '
        Me.txtERPURL.AcceptsEnter = False
        Me.txtERPURL.BackColor = System.Drawing.SystemColors.Window
        Me.txtERPURL.Blokirano = False
        Me.txtERPURL.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtERPURL.BojaGreska = System.Drawing.Color.Red
        Me.txtERPURL.BrojDecimala = 0
        Me.txtERPURL.FocusColor = System.Drawing.Color.Khaki
        Me.txtERPURL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtERPURL.Greska = False
        Me.txtERPURL.Location = New System.Drawing.Point(80, 58)
        Me.txtERPURL.MaxLength = 100
        Me.txtERPURL.Name = "txtERPURL"
        Me.txtERPURL.NumberOnly = False
        Me.txtERPURL.SelectOnEnter = True
        Me.txtERPURL.Size = New System.Drawing.Size(412, 22)
        Me.txtERPURL.TabIndex = 26
        Me.txtERPURL.TotalnoBlokirano = False
        Me.txtERPURL.UseFocusColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(6, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 22)
        Me.Label1.TabIndex = 327
        Me.Label1.Text = "ERP URL:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line6
        '
        Me.Line6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(4, 52)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(488, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line6.TabIndex = 329
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line3"
        '
        'chkUkljuciERP
        '
        Me.chkUkljuciERP.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkUkljuciERP.Location = New System.Drawing.Point(6, 32)
        Me.chkUkljuciERP.Name = "chkUkljuciERP"
        Me.chkUkljuciERP.Size = New System.Drawing.Size(316, 20)
        Me.chkUkljuciERP.TabIndex = 24
        Me.chkUkljuciERP.Text = "Uključi opciju za elektronsku razmenu podataka"
        '
        'cmdLozinka
        '
        Me.cmdLozinka.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdLozinka.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdLozinka.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdLozinka.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdLozinka.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdLozinka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdLozinka.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLozinka.Curvature = 4
        Me.cmdLozinka.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdLozinka.DropDownMenu = Nothing
        Me.cmdLozinka.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdLozinka.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdLozinka.Icon = Nothing
        Me.cmdLozinka.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdLozinka.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdLozinka.Location = New System.Drawing.Point(80, 86)
        Me.cmdLozinka.Name = "cmdLozinka"
        Me.cmdLozinka.Size = New System.Drawing.Size(70, 24)
        Me.cmdLozinka.TabIndex = 28
        Me.cmdLozinka.Text = "Lozinka"
        Me.cmdLozinka.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(4, 116)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(488, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line7.TabIndex = 329
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line3"
        '
        'tpgDokumentacija
        '
        Me.tpgDokumentacija.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.tpgDokumentacija.Controls.Add(Me.chkStampajPoziciju)
        Me.tpgDokumentacija.Controls.Add(Me.txtIntervalPregled)
        Me.tpgDokumentacija.Controls.Add(Me.Label4)
        Me.tpgDokumentacija.Controls.Add(Me.txtIntervalSnimanja)
        Me.tpgDokumentacija.Controls.Add(Me.Label8)
        Me.tpgDokumentacija.Controls.Add(Me.Line4)
        Me.tpgDokumentacija.Controls.Add(Me.Label5)
        Me.tpgDokumentacija.Controls.Add(Me.Label9)
        Me.tpgDokumentacija.Controls.Add(Me.txtRokSazeta)
        Me.tpgDokumentacija.Controls.Add(Me.Line9)
        Me.tpgDokumentacija.Controls.Add(Me.chkPotpisujKorisnika)
        Me.tpgDokumentacija.Controls.Add(Me.Line13)
        Me.tpgDokumentacija.Controls.Add(Me.txtFormatPozicije)
        Me.tpgDokumentacija.Controls.Add(Me.Label14)
        Me.tpgDokumentacija.Controls.Add(Me.chkRubrika3)
        Me.tpgDokumentacija.Controls.Add(Me.chkKorisnikPregled)
        Me.tpgDokumentacija.Controls.Add(Me.Line14)
        Me.tpgDokumentacija.ForeColor = System.Drawing.Color.MidnightBlue
        Me.tpgDokumentacija.Location = New System.Drawing.Point(4, 23)
        Me.tpgDokumentacija.Name = "tpgDokumentacija"
        Me.tpgDokumentacija.Size = New System.Drawing.Size(496, 278)
        Me.tpgDokumentacija.TabIndex = 2
        Me.tpgDokumentacija.Text = "Dokumentacija"
        '
        'chkStampajPoziciju
        '
        Me.chkStampajPoziciju.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkStampajPoziciju.Location = New System.Drawing.Point(14, 136)
        Me.chkStampajPoziciju.Name = "chkStampajPoziciju"
        Me.chkStampajPoziciju.Size = New System.Drawing.Size(362, 20)
        Me.chkStampajPoziciju.TabIndex = 16
        Me.chkStampajPoziciju.Text = "Štampaj špeditersku poziciju na deklaracijama."
        '
        'txtIntervalPregled
        '
        Me.txtIntervalPregled.AcceptsEnter = False
        Me.txtIntervalPregled.BackColor = System.Drawing.SystemColors.Window
        Me.txtIntervalPregled.Blokirano = False
        Me.txtIntervalPregled.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtIntervalPregled.BojaGreska = System.Drawing.Color.Red
        Me.txtIntervalPregled.BrojDecimala = 0
        Me.txtIntervalPregled.FocusColor = System.Drawing.Color.Khaki
        Me.txtIntervalPregled.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIntervalPregled.Greska = False
        Me.txtIntervalPregled.Location = New System.Drawing.Point(336, 76)
        Me.txtIntervalPregled.MaxLength = 3
        Me.txtIntervalPregled.Name = "txtIntervalPregled"
        Me.txtIntervalPregled.NumberOnly = True
        Me.txtIntervalPregled.SelectOnEnter = True
        Me.txtIntervalPregled.Size = New System.Drawing.Size(62, 22)
        Me.txtIntervalPregled.TabIndex = 14
        Me.txtIntervalPregled.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIntervalPregled.TotalnoBlokirano = False
        Me.txtIntervalPregled.UseFocusColor = True
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(6, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(328, 22)
        Me.Label4.TabIndex = 329
        Me.Label4.Text = "Vremenski interval za pregled dokumentacije (u danima):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIntervalSnimanja
        '
        Me.txtIntervalSnimanja.AcceptsEnter = False
        Me.txtIntervalSnimanja.BackColor = System.Drawing.SystemColors.Window
        Me.txtIntervalSnimanja.Blokirano = False
        Me.txtIntervalSnimanja.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtIntervalSnimanja.BojaGreska = System.Drawing.Color.Red
        Me.txtIntervalSnimanja.BrojDecimala = 0
        Me.txtIntervalSnimanja.FocusColor = System.Drawing.Color.Khaki
        Me.txtIntervalSnimanja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIntervalSnimanja.Greska = False
        Me.txtIntervalSnimanja.Location = New System.Drawing.Point(336, 28)
        Me.txtIntervalSnimanja.MaxLength = 3
        Me.txtIntervalSnimanja.Name = "txtIntervalSnimanja"
        Me.txtIntervalSnimanja.NumberOnly = True
        Me.txtIntervalSnimanja.SelectOnEnter = True
        Me.txtIntervalSnimanja.Size = New System.Drawing.Size(62, 22)
        Me.txtIntervalSnimanja.TabIndex = 10
        Me.txtIntervalSnimanja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIntervalSnimanja.TotalnoBlokirano = False
        Me.txtIntervalSnimanja.UseFocusColor = True
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(6, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(328, 22)
        Me.Label8.TabIndex = 327
        Me.Label8.Text = "Interval za automatsko snimanje dokumenata (sekunde):"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(4, 22)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(488, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 166
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line4"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(4, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(412, 22)
        Me.Label5.TabIndex = 167
        Me.Label5.Text = "PODEŠAVANJE OPCIJA ZA RAD SA DOKUMENTACIJOM"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(6, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(328, 22)
        Me.Label9.TabIndex = 327
        Me.Label9.Text = "Rok za sažetu deklaraciju:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRokSazeta
        '
        Me.txtRokSazeta.AcceptsEnter = False
        Me.txtRokSazeta.BackColor = System.Drawing.SystemColors.Window
        Me.txtRokSazeta.Blokirano = False
        Me.txtRokSazeta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtRokSazeta.BojaGreska = System.Drawing.Color.Red
        Me.txtRokSazeta.BrojDecimala = 0
        Me.txtRokSazeta.FocusColor = System.Drawing.Color.Khaki
        Me.txtRokSazeta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRokSazeta.Greska = False
        Me.txtRokSazeta.Location = New System.Drawing.Point(336, 52)
        Me.txtRokSazeta.MaxLength = 3
        Me.txtRokSazeta.Name = "txtRokSazeta"
        Me.txtRokSazeta.NumberOnly = True
        Me.txtRokSazeta.SelectOnEnter = True
        Me.txtRokSazeta.Size = New System.Drawing.Size(62, 22)
        Me.txtRokSazeta.TabIndex = 12
        Me.txtRokSazeta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRokSazeta.TotalnoBlokirano = False
        Me.txtRokSazeta.UseFocusColor = True
        '
        'Line9
        '
        Me.Line9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(6, 102)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(488, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line9.TabIndex = 166
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line4"
        '
        'chkPotpisujKorisnika
        '
        Me.chkPotpisujKorisnika.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkPotpisujKorisnika.Location = New System.Drawing.Point(14, 162)
        Me.chkPotpisujKorisnika.Name = "chkPotpisujKorisnika"
        Me.chkPotpisujKorisnika.Size = New System.Drawing.Size(440, 20)
        Me.chkPotpisujKorisnika.TabIndex = 17
        Me.chkPotpisujKorisnika.Text = "Automatski na dokumentu potpiši korisnika koji je ulogovan."
        '
        'Line13
        '
        Me.Line13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line13.Horizontalna = True
        Me.Line13.Location = New System.Drawing.Point(6, 158)
        Me.Line13.Name = "Line13"
        Me.Line13.Sirina = 1
        Me.Line13.Size = New System.Drawing.Size(488, 1)
        Me.Line13.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line13.TabIndex = 166
        Me.Line13.TabStop = False
        Me.Line13.Text = "Line4"
        '
        'txtFormatPozicije
        '
        Me.txtFormatPozicije.AcceptsEnter = False
        Me.txtFormatPozicije.BackColor = System.Drawing.SystemColors.Window
        Me.txtFormatPozicije.Blokirano = False
        Me.txtFormatPozicije.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtFormatPozicije.BojaGreska = System.Drawing.Color.Red
        Me.txtFormatPozicije.BrojDecimala = 0
        Me.txtFormatPozicije.FocusColor = System.Drawing.Color.Khaki
        Me.txtFormatPozicije.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFormatPozicije.Greska = False
        Me.txtFormatPozicije.Location = New System.Drawing.Point(336, 106)
        Me.txtFormatPozicije.MaxLength = 3
        Me.txtFormatPozicije.Name = "txtFormatPozicije"
        Me.txtFormatPozicije.NumberOnly = True
        Me.txtFormatPozicije.SelectOnEnter = True
        Me.txtFormatPozicije.Size = New System.Drawing.Size(156, 22)
        Me.txtFormatPozicije.TabIndex = 14
        Me.txtFormatPozicije.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtFormatPozicije.TotalnoBlokirano = False
        Me.txtFormatPozicije.UseFocusColor = True
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(6, 106)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(328, 22)
        Me.Label14.TabIndex = 329
        Me.Label14.Text = "Format za unošenje špediterske pozicije:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkRubrika3
        '
        Me.chkRubrika3.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkRubrika3.Location = New System.Drawing.Point(14, 180)
        Me.chkRubrika3.Name = "chkRubrika3"
        Me.chkRubrika3.Size = New System.Drawing.Size(440, 20)
        Me.chkRubrika3.TabIndex = 17
        Me.chkRubrika3.Text = "Uvek popunjavaj rubriku 3 na JCI obrascu."
        '
        'chkKorisnikPregled
        '
        Me.chkKorisnikPregled.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkKorisnikPregled.Location = New System.Drawing.Point(14, 204)
        Me.chkKorisnikPregled.Name = "chkKorisnikPregled"
        Me.chkKorisnikPregled.Size = New System.Drawing.Size(440, 20)
        Me.chkKorisnikPregled.TabIndex = 17
        Me.chkKorisnikPregled.Text = "Korisnik može da vidi samo dokumentaciju koju je sam napravio."
        '
        'Line14
        '
        Me.Line14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line14.Horizontalna = True
        Me.Line14.Location = New System.Drawing.Point(4, 200)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(488, 1)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line14.TabIndex = 166
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line4"
        '
        'tpgEPD
        '
        Me.tpgEPD.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.tpgEPD.Controls.Add(Me.txtNAPServiceURL)
        Me.tpgEPD.Controls.Add(Me.Label24)
        Me.tpgEPD.Controls.Add(Me.cboEPDTip)
        Me.tpgEPD.Controls.Add(Me.chkKorisnikEPD)
        Me.tpgEPD.Controls.Add(Me.chkLogOUT)
        Me.tpgEPD.Controls.Add(Me.cmdLicencniBroj)
        Me.tpgEPD.Controls.Add(Me.Line15)
        Me.tpgEPD.Controls.Add(Me.Line8)
        Me.tpgEPD.Controls.Add(Me.txtEPDCertURL)
        Me.tpgEPD.Controls.Add(Me.Label17)
        Me.tpgEPD.Controls.Add(Me.Label16)
        Me.tpgEPD.Controls.Add(Me.Line5)
        Me.tpgEPD.Controls.Add(Me.Label6)
        Me.tpgEPD.Controls.Add(Me.txtEPDTimeOUT)
        Me.tpgEPD.Controls.Add(Me.Label11)
        Me.tpgEPD.Controls.Add(Me.Label12)
        Me.tpgEPD.Controls.Add(Me.Label13)
        Me.tpgEPD.Controls.Add(Me.Line11)
        Me.tpgEPD.Controls.Add(Me.Line12)
        Me.tpgEPD.ForeColor = System.Drawing.Color.MidnightBlue
        Me.tpgEPD.Location = New System.Drawing.Point(4, 23)
        Me.tpgEPD.Name = "tpgEPD"
        Me.tpgEPD.Size = New System.Drawing.Size(496, 278)
        Me.tpgEPD.TabIndex = 3
        Me.tpgEPD.Text = "EPD"
        Me.tpgEPD.ToolTipText = "Podešavanja za elektronsko podnošenje deklaracija."
        '
        'cboEPDTip
        '
        Me.cboEPDTip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEPDTip.FormattingEnabled = True
        Me.cboEPDTip.Location = New System.Drawing.Point(148, 117)
        Me.cboEPDTip.Name = "cboEPDTip"
        Me.cboEPDTip.Size = New System.Drawing.Size(164, 22)
        Me.cboEPDTip.TabIndex = 334
        '
        'chkKorisnikEPD
        '
        Me.chkKorisnikEPD.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkKorisnikEPD.Location = New System.Drawing.Point(6, 244)
        Me.chkKorisnikEPD.Name = "chkKorisnikEPD"
        Me.chkKorisnikEPD.Size = New System.Drawing.Size(480, 20)
        Me.chkKorisnikEPD.TabIndex = 333
        Me.chkKorisnikEPD.Text = "Korisnik može da elektronski podnosi samo svoja dokumenta."
        '
        'chkLogOUT
        '
        Me.chkLogOUT.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkLogOUT.Location = New System.Drawing.Point(6, 148)
        Me.chkLogOUT.Name = "chkLogOUT"
        Me.chkLogOUT.Size = New System.Drawing.Size(402, 20)
        Me.chkLogOUT.TabIndex = 332
        Me.chkLogOUT.Text = "Odjavi korisnika sa servera nakon podnošenja dokumenata"
        '
        'cmdLicencniBroj
        '
        Me.cmdLicencniBroj.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdLicencniBroj.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdLicencniBroj.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdLicencniBroj.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdLicencniBroj.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdLicencniBroj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdLicencniBroj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdLicencniBroj.Curvature = 4
        Me.cmdLicencniBroj.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdLicencniBroj.DropDownMenu = Nothing
        Me.cmdLicencniBroj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdLicencniBroj.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdLicencniBroj.Icon = Nothing
        Me.cmdLicencniBroj.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdLicencniBroj.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdLicencniBroj.Location = New System.Drawing.Point(384, 54)
        Me.cmdLicencniBroj.Name = "cmdLicencniBroj"
        Me.cmdLicencniBroj.Size = New System.Drawing.Size(106, 24)
        Me.cmdLicencniBroj.TabIndex = 38
        Me.cmdLicencniBroj.Text = "Licencni broj"
        Me.cmdLicencniBroj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line15
        '
        Me.Line15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line15.Horizontalna = True
        Me.Line15.Location = New System.Drawing.Point(4, 141)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(488, 1)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line15.TabIndex = 331
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line3"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line8.Horizontalna = True
        Me.Line8.Location = New System.Drawing.Point(4, 115)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(488, 1)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line8.TabIndex = 331
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line3"
        '
        'txtEPDCertURL
        '
        Me.txtEPDCertURL.AcceptsEnter = False
        Me.txtEPDCertURL.BackColor = System.Drawing.SystemColors.Window
        Me.txtEPDCertURL.Blokirano = False
        Me.txtEPDCertURL.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtEPDCertURL.BojaGreska = System.Drawing.Color.Red
        Me.txtEPDCertURL.BrojDecimala = 0
        Me.txtEPDCertURL.FocusColor = System.Drawing.Color.Khaki
        Me.txtEPDCertURL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEPDCertURL.Greska = False
        Me.txtEPDCertURL.Location = New System.Drawing.Point(144, 26)
        Me.txtEPDCertURL.MaxLength = 100
        Me.txtEPDCertURL.Name = "txtEPDCertURL"
        Me.txtEPDCertURL.NumberOnly = False
        Me.txtEPDCertURL.SelectOnEnter = True
        Me.txtEPDCertURL.Size = New System.Drawing.Size(346, 22)
        Me.txtEPDCertURL.TabIndex = 36
        Me.txtEPDCertURL.TotalnoBlokirano = False
        Me.txtEPDCertURL.UseFocusColor = True
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label17.Location = New System.Drawing.Point(7, 119)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(134, 22)
        Me.Label17.TabIndex = 329
        Me.Label17.Text = "Uobičajeno:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label16.Location = New System.Drawing.Point(3, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(134, 22)
        Me.Label16.TabIndex = 329
        Me.Label16.Text = "EPD  EL. POTPIS URL:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(4, 22)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(488, 1)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line5.TabIndex = 166
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line5"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(4, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(418, 22)
        Me.Label6.TabIndex = 167
        Me.Label6.Text = "PODEŠAVANJA ELEKTRONSKOG PODNOŠENJA DEKLARACIJA"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEPDTimeOUT
        '
        Me.txtEPDTimeOUT.AcceptsEnter = False
        Me.txtEPDTimeOUT.BackColor = System.Drawing.SystemColors.Window
        Me.txtEPDTimeOUT.Blokirano = False
        Me.txtEPDTimeOUT.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtEPDTimeOUT.BojaGreska = System.Drawing.Color.Red
        Me.txtEPDTimeOUT.BrojDecimala = 0
        Me.txtEPDTimeOUT.FocusColor = System.Drawing.Color.Khaki
        Me.txtEPDTimeOUT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEPDTimeOUT.Greska = False
        Me.txtEPDTimeOUT.Location = New System.Drawing.Point(424, 176)
        Me.txtEPDTimeOUT.MaxLength = 100
        Me.txtEPDTimeOUT.Name = "txtEPDTimeOUT"
        Me.txtEPDTimeOUT.NumberOnly = True
        Me.txtEPDTimeOUT.SelectOnEnter = True
        Me.txtEPDTimeOUT.Size = New System.Drawing.Size(66, 22)
        Me.txtEPDTimeOUT.TabIndex = 36
        Me.txtEPDTimeOUT.TotalnoBlokirano = False
        Me.txtEPDTimeOUT.UseFocusColor = True
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(6, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(416, 28)
        Me.Label11.TabIndex = 329
        Me.Label11.Text = "Vremensko ograničenje za elektronsko podnošenje izraženu u sekundama:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(16, 202)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(416, 16)
        Me.Label12.TabIndex = 329
        Me.Label12.Text = "*Unesite 0 (nula) ukoliko ne želite da postoji  ograničenje."
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(16, 222)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(416, 16)
        Me.Label13.TabIndex = 329
        Me.Label13.Text = "**Ograničenje se odnosi na slanje pojedinačnog dokumenta."
        '
        'Line11
        '
        Me.Line11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line11.Horizontalna = True
        Me.Line11.Location = New System.Drawing.Point(4, 170)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(488, 1)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line11.TabIndex = 331
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line3"
        '
        'Line12
        '
        Me.Line12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line12.Horizontalna = True
        Me.Line12.Location = New System.Drawing.Point(4, 240)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(488, 1)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line12.TabIndex = 331
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line3"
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
        Me.cmdSnimi.Location = New System.Drawing.Point(358, 312)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Size = New System.Drawing.Size(70, 24)
        Me.cmdSnimi.TabIndex = 100
        Me.cmdSnimi.Text = "Snimi"
        Me.cmdSnimi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(430, 312)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.TabIndex = 101
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(3, 307)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(502, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line2.TabIndex = 315
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'tpgNAP
        '
        Me.tpgNAP.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.tpgNAP.Controls.Add(Me.Line10)
        Me.tpgNAP.Controls.Add(Me.Label7)
        Me.tpgNAP.Location = New System.Drawing.Point(4, 23)
        Me.tpgNAP.Name = "tpgNAP"
        Me.tpgNAP.Size = New System.Drawing.Size(496, 278)
        Me.tpgNAP.TabIndex = 4
        Me.tpgNAP.Text = "EPD NAP"
        '
        'Line10
        '
        Me.Line10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line10.Horizontalna = True
        Me.Line10.Location = New System.Drawing.Point(3, 18)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(488, 1)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line10.TabIndex = 168
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line10"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(418, 22)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = "PODEŠAVANJA ZA NOVU APLIKATIVNU PLATFORMU (NAP)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNAPServiceURL
        '
        Me.txtNAPServiceURL.AcceptsEnter = False
        Me.txtNAPServiceURL.BackColor = System.Drawing.SystemColors.Window
        Me.txtNAPServiceURL.Blokirano = False
        Me.txtNAPServiceURL.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNAPServiceURL.BojaGreska = System.Drawing.Color.Red
        Me.txtNAPServiceURL.BrojDecimala = 0
        Me.txtNAPServiceURL.FocusColor = System.Drawing.Color.Khaki
        Me.txtNAPServiceURL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNAPServiceURL.Greska = False
        Me.txtNAPServiceURL.Location = New System.Drawing.Point(146, 88)
        Me.txtNAPServiceURL.MaxLength = 100
        Me.txtNAPServiceURL.Name = "txtNAPServiceURL"
        Me.txtNAPServiceURL.NumberOnly = False
        Me.txtNAPServiceURL.SelectOnEnter = True
        Me.txtNAPServiceURL.Size = New System.Drawing.Size(346, 22)
        Me.txtNAPServiceURL.TabIndex = 335
        Me.txtNAPServiceURL.TotalnoBlokirano = False
        Me.txtNAPServiceURL.UseFocusColor = True
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label24.Location = New System.Drawing.Point(5, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(134, 22)
        Me.Label24.TabIndex = 336
        Me.Label24.Text = "NAP SERVIS URL:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPodesavanje
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(508, 341)
        Me.Controls.Add(Me.cmdSnimi)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.tabPodesavanja)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPodesavanje"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PODEŠAVANJE OPCIJA PROGRAMA"
        Me.tabPodesavanja.ResumeLayout(False)
        Me.tpgOpsta.ResumeLayout(False)
        Me.tpgOpsta.PerformLayout()
        Me.tpgERP.ResumeLayout(False)
        Me.tpgERP.PerformLayout()
        Me.tpgDokumentacija.ResumeLayout(False)
        Me.tpgDokumentacija.PerformLayout()
        Me.tpgEPD.ResumeLayout(False)
        Me.tpgEPD.PerformLayout()
        Me.tpgNAP.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tabPodesavanja As System.Windows.Forms.TabControl
    Friend WithEvents tpgOpsta As System.Windows.Forms.TabPage
    Friend WithEvents tpgERP As System.Windows.Forms.TabPage
    Friend WithEvents tpgDokumentacija As System.Windows.Forms.TabPage
    Friend WithEvents tpgEPD As System.Windows.Forms.TabPage
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents cmdLozinka As Logistic.Controls.ButtonEx
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents txtERPURL As Logistic.Controls.TextBoxEx
    Friend WithEvents chkUkljuciERP As System.Windows.Forms.CheckBox
    Friend WithEvents cmdLicencniBroj As Logistic.Controls.ButtonEx
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents txtIntervalSnimanja As Logistic.Controls.TextBoxEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtRokSazeta As Logistic.Controls.TextBoxEx
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtIntervalPregled As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ButtonEx
    Friend WithEvents txtBackupInterval As Logistic.Controls.TextBoxEx
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkLogOUT As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEPDTimeOUT As Logistic.Controls.TextBoxEx
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents chkStampajPoziciju As System.Windows.Forms.CheckBox
    Friend WithEvents chkPotpisujKorisnika As System.Windows.Forms.CheckBox
    Friend WithEvents Line13 As Logistic.Controls.Line
    Friend WithEvents txtFormatPozicije As Logistic.Controls.TextBoxEx
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Line14 As Logistic.Controls.Line
    Friend WithEvents txtPutanjaBackup As Logistic.Controls.TextBoxEx
    Friend WithEvents chkRubrika3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKorisnikPregled As System.Windows.Forms.CheckBox
    Friend WithEvents chkKorisnikEPD As System.Windows.Forms.CheckBox
    Friend WithEvents txtEPDCertURL As Logistic.Controls.TextBoxEx
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboEPDTip As System.Windows.Forms.ComboBox
    Friend WithEvents Line15 As Logistic.Controls.Line
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Line16 As Logistic.Controls.Line
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtKontaktBroj As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKontaktOsoba As Logistic.Controls.TextBoxEx
    Friend WithEvents txtAdresaFirme As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNazivFirme As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPIB As Logistic.Controls.TextBoxEx
    Friend WithEvents tpgNAP As System.Windows.Forms.TabPage
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNAPServiceURL As Logistic.Controls.TextBoxEx
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
