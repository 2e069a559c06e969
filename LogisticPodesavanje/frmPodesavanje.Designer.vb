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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodesavanje))
        Me.Line5 = New Logistic.Controls.Line
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.txtPassword = New Logistic.Controls.TextBoxEx
        Me.txtUsername = New Logistic.Controls.TextBoxEx
        Me.txtBaza = New Logistic.Controls.TextBoxEx
        Me.txtServer = New Logistic.Controls.TextBoxEx
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Line3 = New Logistic.Controls.Line
        Me.Line1 = New Logistic.Controls.Line
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdSnimiParametre = New Logistic.Controls.ButtonEx
        Me.txtDataFajl = New Logistic.Controls.TextBoxEx
        Me.txtLogFajl = New Logistic.Controls.TextBoxEx
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Line2 = New Logistic.Controls.Line
        Me.cmdKreirajBazu = New Logistic.Controls.ButtonEx
        Me.cmdBackup = New Logistic.Controls.ButtonEx
        Me.cmdRestore = New Logistic.Controls.ButtonEx
        Me.lblUpozorenjeBaza = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPassPotvrda = New Logistic.Controls.TextBoxEx
        Me.lblPotvrdaLozinka = New System.Windows.Forms.Label
        Me.cmdReset = New Logistic.Controls.ButtonEx
        Me.Line6 = New Logistic.Controls.Line
        Me.cmdBrisiRegistraciju = New Logistic.Controls.ButtonEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Line7 = New Logistic.Controls.Line
        Me.cmdVerzija = New Logistic.Controls.ButtonEx
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmdAttachDB = New Logistic.Controls.ButtonEx
        Me.Line8 = New Logistic.Controls.Line
        Me.SuspendLayout()
        '
        'Line5
        '
        Me.Line5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line5.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(0, 488)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 2
        Me.Line5.Size = New System.Drawing.Size(452, 2)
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
        Me.Label16.Location = New System.Drawing.Point(0, 490)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(452, 20)
        Me.Label16.TabIndex = 319
        Me.Label16.Text = "(Esc) - Izlaz"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(360, 461)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(88, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdIzlaz.TabIndex = 14
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPassword
        '
        Me.txtPassword.AcceptsEnter = False
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassword.Blokirano = False
        Me.txtPassword.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPassword.BojaGreska = System.Drawing.Color.Red
        Me.txtPassword.BrojDecimala = 0
        Me.txtPassword.FocusColor = System.Drawing.Color.Khaki
        Me.txtPassword.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassword.Greska = False
        Me.txtPassword.Location = New System.Drawing.Point(128, 100)
        Me.txtPassword.MaxLength = 100
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.NumberOnly = False
        Me.txtPassword.SelectOnEnter = True
        Me.txtPassword.Size = New System.Drawing.Size(320, 22)
        Me.txtPassword.TabIndex = 4
        Me.txtPassword.TotalnoBlokirano = False
        Me.txtPassword.UseFocusColor = True
        '
        'txtUsername
        '
        Me.txtUsername.AcceptsEnter = False
        Me.txtUsername.BackColor = System.Drawing.SystemColors.Window
        Me.txtUsername.Blokirano = False
        Me.txtUsername.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtUsername.BojaGreska = System.Drawing.Color.Red
        Me.txtUsername.BrojDecimala = 0
        Me.txtUsername.FocusColor = System.Drawing.Color.Khaki
        Me.txtUsername.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUsername.Greska = False
        Me.txtUsername.Location = New System.Drawing.Point(128, 76)
        Me.txtUsername.MaxLength = 100
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.NumberOnly = False
        Me.txtUsername.SelectOnEnter = True
        Me.txtUsername.Size = New System.Drawing.Size(320, 22)
        Me.txtUsername.TabIndex = 3
        Me.txtUsername.TotalnoBlokirano = False
        Me.txtUsername.UseFocusColor = True
        '
        'txtBaza
        '
        Me.txtBaza.AcceptsEnter = False
        Me.txtBaza.BackColor = System.Drawing.SystemColors.Window
        Me.txtBaza.Blokirano = False
        Me.txtBaza.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBaza.BojaGreska = System.Drawing.Color.Red
        Me.txtBaza.BrojDecimala = 0
        Me.txtBaza.FocusColor = System.Drawing.Color.Khaki
        Me.txtBaza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBaza.Greska = False
        Me.txtBaza.Location = New System.Drawing.Point(128, 52)
        Me.txtBaza.MaxLength = 100
        Me.txtBaza.Name = "txtBaza"
        Me.txtBaza.NumberOnly = False
        Me.txtBaza.SelectOnEnter = True
        Me.txtBaza.Size = New System.Drawing.Size(320, 22)
        Me.txtBaza.TabIndex = 2
        Me.txtBaza.TotalnoBlokirano = False
        Me.txtBaza.UseFocusColor = True
        '
        'txtServer
        '
        Me.txtServer.AcceptsEnter = False
        Me.txtServer.BackColor = System.Drawing.SystemColors.Window
        Me.txtServer.Blokirano = False
        Me.txtServer.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtServer.BojaGreska = System.Drawing.Color.Red
        Me.txtServer.BrojDecimala = 0
        Me.txtServer.FocusColor = System.Drawing.Color.Khaki
        Me.txtServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtServer.Greska = False
        Me.txtServer.Location = New System.Drawing.Point(128, 28)
        Me.txtServer.MaxLength = 100
        Me.txtServer.Name = "txtServer"
        Me.txtServer.NumberOnly = False
        Me.txtServer.SelectOnEnter = True
        Me.txtServer.Size = New System.Drawing.Size(320, 22)
        Me.txtServer.TabIndex = 1
        Me.txtServer.TotalnoBlokirano = False
        Me.txtServer.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(2, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 22)
        Me.Label7.TabIndex = 322
        Me.Label7.Text = "Lozinka:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(2, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 22)
        Me.Label11.TabIndex = 321
        Me.Label11.Text = "Baza podataka:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(2, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(126, 22)
        Me.Label12.TabIndex = 324
        Me.Label12.Text = "Kor. ime:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(2, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 22)
        Me.Label4.TabIndex = 323
        Me.Label4.Text = "Naziv servera:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 198)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(448, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 330
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 24)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(448, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 330
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(2, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(408, 22)
        Me.Label3.TabIndex = 331
        Me.Label3.Text = "SERVER I BAZA PODATAKA (Parametri za povezivanje)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(2, 180)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(338, 22)
        Me.Label1.TabIndex = 331
        Me.Label1.Text = "FAJLOVI BAZE PODATAKA (Napredne opcije)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSnimiParametre
        '
        Me.cmdSnimiParametre.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimiParametre.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimiParametre.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSnimiParametre.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSnimiParametre.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSnimiParametre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSnimiParametre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimiParametre.Curvature = 4
        Me.cmdSnimiParametre.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSnimiParametre.DropDownMenu = Nothing
        Me.cmdSnimiParametre.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSnimiParametre.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSnimiParametre.Icon = Nothing
        Me.cmdSnimiParametre.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdSnimiParametre.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSnimiParametre.Location = New System.Drawing.Point(360, 150)
        Me.cmdSnimiParametre.Name = "cmdSnimiParametre"
        Me.cmdSnimiParametre.Size = New System.Drawing.Size(88, 24)
        Me.cmdSnimiParametre.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdSnimiParametre.TabIndex = 6
        Me.cmdSnimiParametre.Text = "Snimi"
        Me.cmdSnimiParametre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDataFajl
        '
        Me.txtDataFajl.AcceptsEnter = False
        Me.txtDataFajl.BackColor = System.Drawing.SystemColors.Window
        Me.txtDataFajl.Blokirano = False
        Me.txtDataFajl.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtDataFajl.BojaGreska = System.Drawing.Color.Red
        Me.txtDataFajl.BrojDecimala = 0
        Me.txtDataFajl.FocusColor = System.Drawing.Color.Khaki
        Me.txtDataFajl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDataFajl.Greska = False
        Me.txtDataFajl.Location = New System.Drawing.Point(70, 202)
        Me.txtDataFajl.MaxLength = 20
        Me.txtDataFajl.Name = "txtDataFajl"
        Me.txtDataFajl.NumberOnly = False
        Me.txtDataFajl.ReadOnly = True
        Me.txtDataFajl.SelectOnEnter = True
        Me.txtDataFajl.Size = New System.Drawing.Size(378, 22)
        Me.txtDataFajl.TabIndex = 7
        Me.txtDataFajl.TotalnoBlokirano = False
        Me.txtDataFajl.UseFocusColor = True
        '
        'txtLogFajl
        '
        Me.txtLogFajl.AcceptsEnter = False
        Me.txtLogFajl.BackColor = System.Drawing.SystemColors.Window
        Me.txtLogFajl.Blokirano = False
        Me.txtLogFajl.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtLogFajl.BojaGreska = System.Drawing.Color.Red
        Me.txtLogFajl.BrojDecimala = 0
        Me.txtLogFajl.FocusColor = System.Drawing.Color.Khaki
        Me.txtLogFajl.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLogFajl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLogFajl.Greska = False
        Me.txtLogFajl.Location = New System.Drawing.Point(70, 226)
        Me.txtLogFajl.MaxLength = 20
        Me.txtLogFajl.Name = "txtLogFajl"
        Me.txtLogFajl.NumberOnly = False
        Me.txtLogFajl.ReadOnly = True
        Me.txtLogFajl.SelectOnEnter = True
        Me.txtLogFajl.Size = New System.Drawing.Size(378, 22)
        Me.txtLogFajl.TabIndex = 8
        Me.txtLogFajl.TotalnoBlokirano = False
        Me.txtLogFajl.UseFocusColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(4, 204)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 22)
        Me.Label2.TabIndex = 321
        Me.Label2.Text = "MDF fajl:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(4, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 22)
        Me.Label5.TabIndex = 321
        Me.Label5.Text = "LDF fajl:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(2, 284)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(338, 22)
        Me.Label6.TabIndex = 331
        Me.Label6.Text = "BACKUP I RESTORE (Napredne opcije)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 302)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(448, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line2.TabIndex = 330
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'cmdKreirajBazu
        '
        Me.cmdKreirajBazu.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdKreirajBazu.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdKreirajBazu.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdKreirajBazu.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdKreirajBazu.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdKreirajBazu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdKreirajBazu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKreirajBazu.Curvature = 4
        Me.cmdKreirajBazu.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdKreirajBazu.DropDownMenu = Nothing
        Me.cmdKreirajBazu.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdKreirajBazu.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdKreirajBazu.Icon = Nothing
        Me.cmdKreirajBazu.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdKreirajBazu.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdKreirajBazu.Location = New System.Drawing.Point(360, 252)
        Me.cmdKreirajBazu.Name = "cmdKreirajBazu"
        Me.cmdKreirajBazu.Size = New System.Drawing.Size(88, 24)
        Me.cmdKreirajBazu.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdKreirajBazu.TabIndex = 9
        Me.cmdKreirajBazu.Text = "Kreiraj bazu"
        Me.cmdKreirajBazu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdKreirajBazu.Visible = False
        '
        'cmdBackup
        '
        Me.cmdBackup.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBackup.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdBackup.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdBackup.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdBackup.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdBackup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBackup.Curvature = 4
        Me.cmdBackup.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdBackup.DropDownMenu = Nothing
        Me.cmdBackup.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBackup.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdBackup.Icon = Nothing
        Me.cmdBackup.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdBackup.Location = New System.Drawing.Point(336, 308)
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.Size = New System.Drawing.Size(112, 24)
        Me.cmdBackup.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdBackup.TabIndex = 10
        Me.cmdBackup.Text = "Rezervna kopija"
        Me.cmdBackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdRestore
        '
        Me.cmdRestore.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdRestore.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdRestore.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdRestore.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdRestore.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdRestore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRestore.Curvature = 4
        Me.cmdRestore.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdRestore.DropDownMenu = Nothing
        Me.cmdRestore.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdRestore.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdRestore.Icon = Nothing
        Me.cmdRestore.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdRestore.Location = New System.Drawing.Point(336, 336)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(112, 24)
        Me.cmdRestore.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdRestore.TabIndex = 11
        Me.cmdRestore.Text = "Obnovi bazu"
        Me.cmdRestore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUpozorenjeBaza
        '
        Me.lblUpozorenjeBaza.ForeColor = System.Drawing.Color.Red
        Me.lblUpozorenjeBaza.Location = New System.Drawing.Point(2, 256)
        Me.lblUpozorenjeBaza.Name = "lblUpozorenjeBaza"
        Me.lblUpozorenjeBaza.Size = New System.Drawing.Size(352, 14)
        Me.lblUpozorenjeBaza.TabIndex = 322
        Me.lblUpozorenjeBaza.Text = "*Ne postoji baza koja odgovara upisanim parametrima!"
        Me.lblUpozorenjeBaza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUpozorenjeBaza.Visible = False
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(6, 308)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(328, 24)
        Me.Label8.TabIndex = 322
        Me.Label8.Text = "Napravite rezervnu kopiju baze podataka..."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(6, 336)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(328, 24)
        Me.Label9.TabIndex = 322
        Me.Label9.Text = "Obnovite bazu podataka iz rezervne kopije..."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassPotvrda
        '
        Me.txtPassPotvrda.AcceptsEnter = False
        Me.txtPassPotvrda.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassPotvrda.Blokirano = False
        Me.txtPassPotvrda.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPassPotvrda.BojaGreska = System.Drawing.Color.Red
        Me.txtPassPotvrda.BrojDecimala = 0
        Me.txtPassPotvrda.Enabled = False
        Me.txtPassPotvrda.FocusColor = System.Drawing.Color.Khaki
        Me.txtPassPotvrda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassPotvrda.Greska = False
        Me.txtPassPotvrda.Location = New System.Drawing.Point(128, 124)
        Me.txtPassPotvrda.MaxLength = 100
        Me.txtPassPotvrda.Name = "txtPassPotvrda"
        Me.txtPassPotvrda.NumberOnly = False
        Me.txtPassPotvrda.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassPotvrda.SelectOnEnter = True
        Me.txtPassPotvrda.Size = New System.Drawing.Size(320, 22)
        Me.txtPassPotvrda.TabIndex = 5
        Me.txtPassPotvrda.TotalnoBlokirano = False
        Me.txtPassPotvrda.UseFocusColor = True
        '
        'lblPotvrdaLozinka
        '
        Me.lblPotvrdaLozinka.Enabled = False
        Me.lblPotvrdaLozinka.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblPotvrdaLozinka.Location = New System.Drawing.Point(2, 124)
        Me.lblPotvrdaLozinka.Name = "lblPotvrdaLozinka"
        Me.lblPotvrdaLozinka.Size = New System.Drawing.Size(126, 22)
        Me.lblPotvrdaLozinka.TabIndex = 322
        Me.lblPotvrdaLozinka.Text = "Lozinka - potvrda:"
        Me.lblPotvrdaLozinka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdReset.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdReset.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdReset.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdReset.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdReset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdReset.Curvature = 4
        Me.cmdReset.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdReset.DropDownMenu = Nothing
        Me.cmdReset.Enabled = False
        Me.cmdReset.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdReset.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdReset.Icon = Nothing
        Me.cmdReset.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdReset.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdReset.Location = New System.Drawing.Point(268, 150)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(88, 24)
        Me.cmdReset.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdReset.TabIndex = 6
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line6
        '
        Me.Line6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(2, 424)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(448, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line6.TabIndex = 330
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'cmdBrisiRegistraciju
        '
        Me.cmdBrisiRegistraciju.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisiRegistraciju.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisiRegistraciju.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdBrisiRegistraciju.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdBrisiRegistraciju.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdBrisiRegistraciju.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdBrisiRegistraciju.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisiRegistraciju.Curvature = 4
        Me.cmdBrisiRegistraciju.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdBrisiRegistraciju.DropDownMenu = Nothing
        Me.cmdBrisiRegistraciju.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisiRegistraciju.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdBrisiRegistraciju.Icon = Nothing
        Me.cmdBrisiRegistraciju.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdBrisiRegistraciju.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdBrisiRegistraciju.Location = New System.Drawing.Point(336, 396)
        Me.cmdBrisiRegistraciju.Name = "cmdBrisiRegistraciju"
        Me.cmdBrisiRegistraciju.Size = New System.Drawing.Size(112, 24)
        Me.cmdBrisiRegistraciju.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdBrisiRegistraciju.TabIndex = 15
        Me.cmdBrisiRegistraciju.Text = "Reset aktv."
        Me.cmdBrisiRegistraciju.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(6, 398)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(328, 22)
        Me.Label13.TabIndex = 322
        Me.Label13.Text = "Resetuj aktivaciju programa."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(6, 430)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(328, 22)
        Me.Label14.TabIndex = 322
        Me.Label14.Text = "Proverite verziju programa i šifarnika..."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(2, 456)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(448, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line7.TabIndex = 330
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'cmdVerzija
        '
        Me.cmdVerzija.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdVerzija.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdVerzija.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdVerzija.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdVerzija.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdVerzija.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdVerzija.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdVerzija.Curvature = 4
        Me.cmdVerzija.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdVerzija.DropDownMenu = Nothing
        Me.cmdVerzija.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdVerzija.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdVerzija.Icon = Nothing
        Me.cmdVerzija.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdVerzija.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdVerzija.Location = New System.Drawing.Point(336, 428)
        Me.cmdVerzija.Name = "cmdVerzija"
        Me.cmdVerzija.Size = New System.Drawing.Size(112, 24)
        Me.cmdVerzija.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdVerzija.TabIndex = 15
        Me.cmdVerzija.Text = "Verzija"
        Me.cmdVerzija.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(6, 365)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(328, 24)
        Me.Label15.TabIndex = 322
        Me.Label15.Text = "Dodaj fajlove baze podataka..."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdAttachDB
        '
        Me.cmdAttachDB.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdAttachDB.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdAttachDB.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdAttachDB.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdAttachDB.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdAttachDB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdAttachDB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAttachDB.Curvature = 4
        Me.cmdAttachDB.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdAttachDB.DropDownMenu = Nothing
        Me.cmdAttachDB.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdAttachDB.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdAttachDB.Icon = Nothing
        Me.cmdAttachDB.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdAttachDB.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdAttachDB.Location = New System.Drawing.Point(336, 365)
        Me.cmdAttachDB.Name = "cmdAttachDB"
        Me.cmdAttachDB.Size = New System.Drawing.Size(112, 24)
        Me.cmdAttachDB.Style = Logistic.Controls.ButtonStyle.Flat
        Me.cmdAttachDB.TabIndex = 15
        Me.cmdAttachDB.Text = "Attach"
        Me.cmdAttachDB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line8.Horizontalna = True
        Me.Line8.Location = New System.Drawing.Point(2, 392)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(448, 1)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line8.TabIndex = 330
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'frmPodesavanje
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(452, 510)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.txtDataFajl)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtUsername)
        Me.Controls.Add(Me.txtBaza)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdSnimiParametre)
        Me.Controls.Add(Me.txtLogFajl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmdKreirajBazu)
        Me.Controls.Add(Me.cmdBackup)
        Me.Controls.Add(Me.cmdRestore)
        Me.Controls.Add(Me.lblUpozorenjeBaza)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtPassPotvrda)
        Me.Controls.Add(Me.lblPotvrdaLozinka)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.cmdAttachDB)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmdBrisiRegistraciju)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.cmdVerzija)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPodesavanje"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LOGISTIC MANAGER 2007 - PODEŠAVANJE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdSnimiParametre As Logistic.Controls.ButtonEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents cmdKreirajBazu As Logistic.Controls.ButtonEx
    Friend WithEvents lblUpozorenjeBaza As System.Windows.Forms.Label
    Friend WithEvents txtPassword As Logistic.Controls.TextBoxEx
    Friend WithEvents txtUsername As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBaza As Logistic.Controls.TextBoxEx
    Friend WithEvents txtServer As Logistic.Controls.TextBoxEx
    Friend WithEvents txtDataFajl As Logistic.Controls.TextBoxEx
    Friend WithEvents txtLogFajl As Logistic.Controls.TextBoxEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblPotvrdaLozinka As System.Windows.Forms.Label
    Friend WithEvents txtPassPotvrda As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdReset As Logistic.Controls.ButtonEx
    Friend WithEvents cmdBackup As Logistic.Controls.ButtonEx
    Friend WithEvents cmdRestore As Logistic.Controls.ButtonEx
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents cmdBrisiRegistraciju As Logistic.Controls.ButtonEx
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmdAttachDB As Logistic.Controls.ButtonEx
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents cmdVerzija As Logistic.Controls.ButtonEx
End Class
