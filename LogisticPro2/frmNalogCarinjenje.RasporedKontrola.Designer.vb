Partial Class frmNalogCarinjenje
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNalogCarinjenje))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblVrstaPosla = New System.Windows.Forms.Label
        Me.cmbPosaoVrsta = New System.Windows.Forms.ComboBox
        Me.lblUkupno = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.dtDatum = New System.Windows.Forms.DateTimePicker
        Me.Label23 = New System.Windows.Forms.Label
        Me.chkGodinaFaktura = New System.Windows.Forms.CheckBox
        Me.chkSifraRobe = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtMestoPariteta = New Logistic.Controls.TextBoxEx
        Me.cmdResetFilter = New Logistic.Controls.ButtonEx
        Me.txtNazivFilter = New Logistic.Controls.TextBoxEx
        Me.txtCenaFilter = New Logistic.Controls.TextBoxEx
        Me.txtJMFilter = New Logistic.Controls.TextBoxEx
        Me.txtTezinaFilter = New Logistic.Controls.TextBoxEx
        Me.txtZPFilter = New Logistic.Controls.TextBoxEx
        Me.txtKolFilter = New Logistic.Controls.TextBoxEx
        Me.txtTOznakaFilter = New Logistic.Controls.TextBoxEx
        Me.txtSifraFilter = New Logistic.Controls.TextBoxEx
        Me.txtRBFaktureFilter = New Logistic.Controls.TextBoxEx
        Me.txtBrojFaktureFilter = New Logistic.Controls.TextBoxEx
        Me.cmdAdresar = New Logistic.Controls.ButtonEx
        Me.txtNazivPreduzeca = New Logistic.Controls.TextBoxEx
        Me.txtAdresaPreduzeca = New Logistic.Controls.TextBoxEx
        Me.txtPIBPreduzeca = New Logistic.Controls.TextBoxEx
        Me.txtPozicija = New Logistic.Controls.TextBoxEx
        Me.txtValuta = New Logistic.Controls.TextBoxEx
        Me.txtCenaFilterUk = New Logistic.Controls.TextBoxEx
        Me.txtNapomena = New Logistic.Controls.TextBoxEx
        Me.txtTezinaFilterUk = New Logistic.Controls.TextBoxEx
        Me.txtCenaUk = New Logistic.Controls.TextBoxEx
        Me.txtKolicinaFilterUk = New Logistic.Controls.TextBoxEx
        Me.txtTezinaUk = New Logistic.Controls.TextBoxEx
        Me.txtKolicinaUk = New Logistic.Controls.TextBoxEx
        Me.txtParitet = New Logistic.Controls.TextBoxEx
        Me.txtMetodVrednovanja = New Logistic.Controls.TextBoxEx
        Me.txtNamenaUvoza = New Logistic.Controls.TextBoxEx
        Me.txtKontrolnik = New Logistic.Controls.TextBoxEx
        Me.txtEURFilter = New Logistic.Controls.TextBoxEx
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx
        Me.cmdDodaj = New Logistic.Controls.ToolbarButtonEx
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx
        Me.cmdSortiraj = New Logistic.Controls.ToolbarButtonEx
        Me.cmdJCI = New Logistic.Controls.ToolbarButtonEx
        Me.cmdKontrola = New Logistic.Controls.ToolbarButtonEx
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx
        Me.cmdImport = New Logistic.Controls.ToolbarButtonEx
        Me.cmdExport = New Logistic.Controls.ToolbarButtonEx
        Me.dtgvStavke = New System.Windows.Forms.DataGridView
        Me.cmnuStavke = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuKopiraj = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNalepi = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNalepiStavku = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuObrisiStavke = New System.Windows.Forms.ToolStripMenuItem
        Me.NalepiRedToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuSnimiUSifarnik = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuDodajStavke = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Line1 = New Logistic.Controls.Line
        Me.Line6 = New Logistic.Controls.Line
        Me.Line5 = New Logistic.Controls.Line
        Me.Line3 = New Logistic.Controls.Line
        Me.Line2 = New Logistic.Controls.Line
        Me.Line4 = New Logistic.Controls.Line
        Me.Line7 = New Logistic.Controls.Line
        Me.Line8 = New Logistic.Controls.Line
        Me.tlbNalog = New Logistic.Controls.ToolBarEx
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx
        Me.Separator4 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdTroskovi = New Logistic.Controls.ToolbarButtonEx
        Me.Separator3 = New Logistic.Controls.ToolbarButtonEx
        Me.Separator2 = New Logistic.Controls.ToolbarButtonEx
        Me.Separator5 = New Logistic.Controls.ToolbarButtonEx
        Me.Separator6 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdIsprave = New Logistic.Controls.ToolbarButtonEx
        Me.cmdProveriTekst = New Logistic.Controls.ButtonEx
        CType(Me.dtgvStavke, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuStavke.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tlbNalog.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 640)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(964, 24)
        Me.lblStatus.TabIndex = 298
        Me.lblStatus.Text = "(Esc) - Izlaz    (F6) - Prenesi stavku u šifarnik     (F4) - Šifarnik, Kalkula" & _
            "tor, Tarifa    (F9) - Snimi"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(2, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(226, 18)
        Me.Label3.TabIndex = 302
        Me.Label3.Text = "PODACI O PREDUZE?U"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(4, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 22)
        Me.Label8.TabIndex = 308
        Me.Label8.Text = "Naziv:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(4, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 22)
        Me.Label2.TabIndex = 307
        Me.Label2.Text = "Adresa:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(4, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 22)
        Me.Label4.TabIndex = 306
        Me.Label4.Text = "PIB:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(428, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 22)
        Me.Label5.TabIndex = 306
        Me.Label5.Text = "Pozicija:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(678, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 22)
        Me.Label6.TabIndex = 306
        Me.Label6.Text = "Valuta:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(2, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 20)
        Me.Label7.TabIndex = 308
        Me.Label7.Text = "Napomena:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblVrstaPosla
        '
        Me.lblVrstaPosla.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblVrstaPosla.Location = New System.Drawing.Point(428, 86)
        Me.lblVrstaPosla.Name = "lblVrstaPosla"
        Me.lblVrstaPosla.Size = New System.Drawing.Size(60, 22)
        Me.lblVrstaPosla.TabIndex = 309
        Me.lblVrstaPosla.Text = "Posao:"
        Me.lblVrstaPosla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbPosaoVrsta
        '
        Me.cmbPosaoVrsta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosaoVrsta.Location = New System.Drawing.Point(490, 84)
        Me.cmbPosaoVrsta.Name = "cmbPosaoVrsta"
        Me.cmbPosaoVrsta.Size = New System.Drawing.Size(104, 22)
        Me.cmbPosaoVrsta.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmbPosaoVrsta, "Izaberi vrstu posla.")
        '
        'lblUkupno
        '
        Me.lblUkupno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUkupno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkupno.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblUkupno.Location = New System.Drawing.Point(262, 620)
        Me.lblUkupno.Name = "lblUkupno"
        Me.lblUkupno.Size = New System.Drawing.Size(338, 22)
        Me.lblUkupno.TabIndex = 309
        Me.lblUkupno.Text = "U K U P N O /Količina, Težina, Cena/:"
        Me.lblUkupno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(428, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 22)
        Me.Label1.TabIndex = 306
        Me.Label1.Text = "Paritet:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(521, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 22)
        Me.Label9.TabIndex = 306
        Me.Label9.Text = "Mesto:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(16, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 22)
        Me.Label10.TabIndex = 306
        Me.Label10.Text = "Metod vr:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(112, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 22)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Namena uvoza:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(0, 178)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(370, 20)
        Me.Label12.TabIndex = 306
        Me.Label12.Text = "*Ovi podaci će se odnositi na sva naimenovanja prilikom kreiranja JCI-a."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(594, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 22)
        Me.Label13.TabIndex = 306
        Me.Label13.Text = "Kontrolnik:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtDatum
        '
        Me.dtDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatum.Location = New System.Drawing.Point(660, 60)
        Me.dtDatum.Name = "dtDatum"
        Me.dtDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtDatum.Size = New System.Drawing.Size(132, 22)
        Me.dtDatum.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.dtDatum, "Izaberi datum specifikacije.")
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label23.Location = New System.Drawing.Point(542, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(116, 16)
        Me.Label23.TabIndex = 311
        Me.Label23.Text = "Datum specifikacije:"
        '
        'chkGodinaFaktura
        '
        Me.chkGodinaFaktura.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkGodinaFaktura.Location = New System.Drawing.Point(490, 158)
        Me.chkGodinaFaktura.Name = "chkGodinaFaktura"
        Me.chkGodinaFaktura.Size = New System.Drawing.Size(220, 18)
        Me.chkGodinaFaktura.TabIndex = 13
        Me.chkGodinaFaktura.Text = "Dodaj godinu uz broj fakture"
        Me.ToolTip1.SetToolTip(Me.chkGodinaFaktura, "Pri kreiranju JCI obrasca dodaj i godinu uz broj fakture u R44.")
        '
        'chkSifraRobe
        '
        Me.chkSifraRobe.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkSifraRobe.Location = New System.Drawing.Point(490, 176)
        Me.chkSifraRobe.Name = "chkSifraRobe"
        Me.chkSifraRobe.Size = New System.Drawing.Size(220, 18)
        Me.chkSifraRobe.TabIndex = 14
        Me.chkSifraRobe.Text = "Upiši šifru robe u trgovački naziv"
        Me.ToolTip1.SetToolTip(Me.chkSifraRobe, "Pri kreiranju JCI-a u trgovački naziv upisuj i šifre robe.")
        '
        'txtMestoPariteta
        '
        Me.txtMestoPariteta.AcceptsEnter = False
        Me.txtMestoPariteta.BackColor = System.Drawing.SystemColors.Window
        Me.txtMestoPariteta.Blokirano = False
        Me.txtMestoPariteta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMestoPariteta.BojaGreska = System.Drawing.Color.Red
        Me.txtMestoPariteta.BrojDecimala = 0
        Me.txtMestoPariteta.FocusColor = System.Drawing.Color.Khaki
        Me.txtMestoPariteta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMestoPariteta.Greska = False
        Me.txtMestoPariteta.Location = New System.Drawing.Point(568, 132)
        Me.txtMestoPariteta.MaxLength = 100
        Me.txtMestoPariteta.Name = "txtMestoPariteta"
        Me.txtMestoPariteta.NumberOnly = False
        Me.txtMestoPariteta.SelectOnEnter = True
        Me.txtMestoPariteta.Size = New System.Drawing.Size(124, 22)
        Me.txtMestoPariteta.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtMestoPariteta, "Mesto pariteta.")
        Me.txtMestoPariteta.TotalnoBlokirano = False
        Me.txtMestoPariteta.UseFocusColor = True
        '
        'cmdResetFilter
        '
        Me.cmdResetFilter.BackColor = System.Drawing.Color.Lavender
        Me.cmdResetFilter.BackColorButtonDown = System.Drawing.Color.Lavender
        Me.cmdResetFilter.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdResetFilter.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdResetFilter.BorderColorOvr = System.Drawing.Color.SlateGray
        Me.cmdResetFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdResetFilter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdResetFilter.Curvature = 4
        Me.cmdResetFilter.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdResetFilter.DropDownMenu = Nothing
        Me.cmdResetFilter.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdResetFilter.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdResetFilter.Icon = CType(resources.GetObject("cmdResetFilter.Icon"), System.Drawing.Icon)
        Me.cmdResetFilter.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdResetFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdResetFilter.Location = New System.Drawing.Point(0, 0)
        Me.cmdResetFilter.Name = "cmdResetFilter"
        Me.cmdResetFilter.Size = New System.Drawing.Size(22, 22)
        Me.cmdResetFilter.TabIndex = 0
        Me.cmdResetFilter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdResetFilter, "Resetuj filter")
        '
        'txtNazivFilter
        '
        Me.txtNazivFilter.AcceptsEnter = True
        Me.txtNazivFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNazivFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivFilter.Blokirano = False
        Me.txtNazivFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivFilter.BrojDecimala = 0
        Me.txtNazivFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtNazivFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivFilter.Greska = False
        Me.txtNazivFilter.Location = New System.Drawing.Point(263, 0)
        Me.txtNazivFilter.Name = "txtNazivFilter"
        Me.txtNazivFilter.NumberOnly = False
        Me.txtNazivFilter.SelectOnEnter = False
        Me.txtNazivFilter.Size = New System.Drawing.Size(68, 22)
        Me.txtNazivFilter.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtNazivFilter, "Filter naziv artikla.")
        Me.txtNazivFilter.TotalnoBlokirano = False
        Me.txtNazivFilter.UseFocusColor = True
        '
        'txtCenaFilter
        '
        Me.txtCenaFilter.AcceptsEnter = True
        Me.txtCenaFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCenaFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtCenaFilter.Blokirano = False
        Me.txtCenaFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtCenaFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtCenaFilter.BrojDecimala = 2
        Me.txtCenaFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtCenaFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCenaFilter.Greska = False
        Me.txtCenaFilter.Location = New System.Drawing.Point(702, 0)
        Me.txtCenaFilter.Name = "txtCenaFilter"
        Me.txtCenaFilter.NumberOnly = True
        Me.txtCenaFilter.SelectOnEnter = False
        Me.txtCenaFilter.Size = New System.Drawing.Size(55, 22)
        Me.txtCenaFilter.TabIndex = 11
        Me.txtCenaFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtCenaFilter, "Filter cena.")
        Me.txtCenaFilter.TotalnoBlokirano = False
        Me.txtCenaFilter.UseFocusColor = True
        '
        'txtJMFilter
        '
        Me.txtJMFilter.AcceptsEnter = True
        Me.txtJMFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtJMFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMFilter.Blokirano = False
        Me.txtJMFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtJMFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtJMFilter.BrojDecimala = 0
        Me.txtJMFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtJMFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMFilter.Greska = False
        Me.txtJMFilter.Location = New System.Drawing.Point(546, 0)
        Me.txtJMFilter.Name = "txtJMFilter"
        Me.txtJMFilter.NumberOnly = False
        Me.txtJMFilter.SelectOnEnter = False
        Me.txtJMFilter.Size = New System.Drawing.Size(43, 22)
        Me.txtJMFilter.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtJMFilter, "Filter jedinica mere.")
        Me.txtJMFilter.TotalnoBlokirano = False
        Me.txtJMFilter.UseFocusColor = True
        '
        'txtTezinaFilter
        '
        Me.txtTezinaFilter.AcceptsEnter = True
        Me.txtTezinaFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTezinaFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtTezinaFilter.Blokirano = False
        Me.txtTezinaFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTezinaFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtTezinaFilter.BrojDecimala = 2
        Me.txtTezinaFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtTezinaFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTezinaFilter.Greska = False
        Me.txtTezinaFilter.Location = New System.Drawing.Point(646, 0)
        Me.txtTezinaFilter.Name = "txtTezinaFilter"
        Me.txtTezinaFilter.NumberOnly = True
        Me.txtTezinaFilter.SelectOnEnter = False
        Me.txtTezinaFilter.Size = New System.Drawing.Size(55, 22)
        Me.txtTezinaFilter.TabIndex = 10
        Me.txtTezinaFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtTezinaFilter, "Filter težina.")
        Me.txtTezinaFilter.TotalnoBlokirano = False
        Me.txtTezinaFilter.UseFocusColor = True
        '
        'txtZPFilter
        '
        Me.txtZPFilter.AcceptsEnter = True
        Me.txtZPFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtZPFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtZPFilter.Blokirano = False
        Me.txtZPFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtZPFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtZPFilter.BrojDecimala = 0
        Me.txtZPFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtZPFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZPFilter.Greska = False
        Me.txtZPFilter.Location = New System.Drawing.Point(405, 0)
        Me.txtZPFilter.Name = "txtZPFilter"
        Me.txtZPFilter.NumberOnly = False
        Me.txtZPFilter.SelectOnEnter = False
        Me.txtZPFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtZPFilter.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtZPFilter, "Filter zemlja porekla.")
        Me.txtZPFilter.TotalnoBlokirano = False
        Me.txtZPFilter.UseFocusColor = True
        '
        'txtKolFilter
        '
        Me.txtKolFilter.AcceptsEnter = True
        Me.txtKolFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtKolFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtKolFilter.Blokirano = False
        Me.txtKolFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKolFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtKolFilter.BrojDecimala = 2
        Me.txtKolFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtKolFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKolFilter.Greska = False
        Me.txtKolFilter.Location = New System.Drawing.Point(590, 0)
        Me.txtKolFilter.Name = "txtKolFilter"
        Me.txtKolFilter.NumberOnly = True
        Me.txtKolFilter.SelectOnEnter = False
        Me.txtKolFilter.Size = New System.Drawing.Size(55, 22)
        Me.txtKolFilter.TabIndex = 9
        Me.txtKolFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtKolFilter, "Filter količina.")
        Me.txtKolFilter.TotalnoBlokirano = False
        Me.txtKolFilter.UseFocusColor = True
        '
        'txtTOznakaFilter
        '
        Me.txtTOznakaFilter.AcceptsEnter = True
        Me.txtTOznakaFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTOznakaFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtTOznakaFilter.Blokirano = False
        Me.txtTOznakaFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTOznakaFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtTOznakaFilter.BrojDecimala = 0
        Me.txtTOznakaFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtTOznakaFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTOznakaFilter.Greska = False
        Me.txtTOznakaFilter.Location = New System.Drawing.Point(331, 0)
        Me.txtTOznakaFilter.Name = "txtTOznakaFilter"
        Me.txtTOznakaFilter.NumberOnly = False
        Me.txtTOznakaFilter.SelectOnEnter = False
        Me.txtTOznakaFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtTOznakaFilter.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtTOznakaFilter, "Filter tarifna oznaka.")
        Me.txtTOznakaFilter.TotalnoBlokirano = False
        Me.txtTOznakaFilter.UseFocusColor = True
        '
        'txtSifraFilter
        '
        Me.txtSifraFilter.AcceptsEnter = True
        Me.txtSifraFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSifraFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtSifraFilter.Blokirano = False
        Me.txtSifraFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifraFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtSifraFilter.BrojDecimala = 0
        Me.txtSifraFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtSifraFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSifraFilter.Greska = False
        Me.txtSifraFilter.Location = New System.Drawing.Point(189, 0)
        Me.txtSifraFilter.Name = "txtSifraFilter"
        Me.txtSifraFilter.NumberOnly = False
        Me.txtSifraFilter.SelectOnEnter = False
        Me.txtSifraFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtSifraFilter.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtSifraFilter, "Filter šifra artikla.")
        Me.txtSifraFilter.TotalnoBlokirano = False
        Me.txtSifraFilter.UseFocusColor = True
        '
        'txtRBFaktureFilter
        '
        Me.txtRBFaktureFilter.AcceptsEnter = True
        Me.txtRBFaktureFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRBFaktureFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtRBFaktureFilter.Blokirano = False
        Me.txtRBFaktureFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtRBFaktureFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtRBFaktureFilter.BrojDecimala = 0
        Me.txtRBFaktureFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtRBFaktureFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRBFaktureFilter.Greska = False
        Me.txtRBFaktureFilter.Location = New System.Drawing.Point(115, 0)
        Me.txtRBFaktureFilter.Name = "txtRBFaktureFilter"
        Me.txtRBFaktureFilter.NumberOnly = False
        Me.txtRBFaktureFilter.SelectOnEnter = False
        Me.txtRBFaktureFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtRBFaktureFilter.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtRBFaktureFilter, "Filter redni broj sa fakture")
        Me.txtRBFaktureFilter.TotalnoBlokirano = False
        Me.txtRBFaktureFilter.UseFocusColor = True
        '
        'txtBrojFaktureFilter
        '
        Me.txtBrojFaktureFilter.AcceptsEnter = True
        Me.txtBrojFaktureFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtBrojFaktureFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojFaktureFilter.Blokirano = False
        Me.txtBrojFaktureFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojFaktureFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojFaktureFilter.BrojDecimala = 0
        Me.txtBrojFaktureFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtBrojFaktureFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojFaktureFilter.Greska = False
        Me.txtBrojFaktureFilter.Location = New System.Drawing.Point(41, 0)
        Me.txtBrojFaktureFilter.Name = "txtBrojFaktureFilter"
        Me.txtBrojFaktureFilter.NumberOnly = False
        Me.txtBrojFaktureFilter.SelectOnEnter = False
        Me.txtBrojFaktureFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtBrojFaktureFilter.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtBrojFaktureFilter, "Filter broj fakture")
        Me.txtBrojFaktureFilter.TotalnoBlokirano = False
        Me.txtBrojFaktureFilter.UseFocusColor = True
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
        Me.cmdAdresar.Location = New System.Drawing.Point(214, 84)
        Me.cmdAdresar.Name = "cmdAdresar"
        Me.cmdAdresar.Size = New System.Drawing.Size(30, 22)
        Me.cmdAdresar.TabIndex = 2
        Me.cmdAdresar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdAdresar, "Izaberi iz adresara.")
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
        Me.txtNazivPreduzeca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivPreduzeca.Greska = False
        Me.txtNazivPreduzeca.Location = New System.Drawing.Point(78, 108)
        Me.txtNazivPreduzeca.MaxLength = 100
        Me.txtNazivPreduzeca.Name = "txtNazivPreduzeca"
        Me.txtNazivPreduzeca.NumberOnly = False
        Me.txtNazivPreduzeca.SelectOnEnter = True
        Me.txtNazivPreduzeca.Size = New System.Drawing.Size(344, 22)
        Me.txtNazivPreduzeca.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtNazivPreduzeca, "Naziv preduzeća.")
        Me.txtNazivPreduzeca.TotalnoBlokirano = False
        Me.txtNazivPreduzeca.UseFocusColor = True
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
        Me.txtAdresaPreduzeca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdresaPreduzeca.Greska = False
        Me.txtAdresaPreduzeca.Location = New System.Drawing.Point(78, 132)
        Me.txtAdresaPreduzeca.MaxLength = 150
        Me.txtAdresaPreduzeca.Name = "txtAdresaPreduzeca"
        Me.txtAdresaPreduzeca.NumberOnly = False
        Me.txtAdresaPreduzeca.SelectOnEnter = True
        Me.txtAdresaPreduzeca.Size = New System.Drawing.Size(344, 22)
        Me.txtAdresaPreduzeca.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtAdresaPreduzeca, "Adresa preduzeća.")
        Me.txtAdresaPreduzeca.TotalnoBlokirano = False
        Me.txtAdresaPreduzeca.UseFocusColor = True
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
        Me.txtPIBPreduzeca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIBPreduzeca.Greska = False
        Me.txtPIBPreduzeca.Location = New System.Drawing.Point(78, 84)
        Me.txtPIBPreduzeca.MaxLength = 13
        Me.txtPIBPreduzeca.Name = "txtPIBPreduzeca"
        Me.txtPIBPreduzeca.NumberOnly = False
        Me.txtPIBPreduzeca.SelectOnEnter = True
        Me.txtPIBPreduzeca.Size = New System.Drawing.Size(134, 22)
        Me.txtPIBPreduzeca.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtPIBPreduzeca, "PIB preduzeća.")
        Me.txtPIBPreduzeca.TotalnoBlokirano = False
        Me.txtPIBPreduzeca.UseFocusColor = True
        '
        'txtPozicija
        '
        Me.txtPozicija.AcceptsEnter = False
        Me.txtPozicija.BackColor = System.Drawing.SystemColors.Window
        Me.txtPozicija.Blokirano = False
        Me.txtPozicija.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPozicija.BojaGreska = System.Drawing.Color.Red
        Me.txtPozicija.BrojDecimala = 0
        Me.txtPozicija.FocusColor = System.Drawing.Color.Khaki
        Me.txtPozicija.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPozicija.Greska = False
        Me.txtPozicija.Location = New System.Drawing.Point(490, 108)
        Me.txtPozicija.MaxLength = 20
        Me.txtPozicija.Name = "txtPozicija"
        Me.txtPozicija.NumberOnly = False
        Me.txtPozicija.SelectOnEnter = True
        Me.txtPozicija.Size = New System.Drawing.Size(104, 22)
        Me.txtPozicija.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtPozicija, "Špediterska pozicija.")
        Me.txtPozicija.TotalnoBlokirano = False
        Me.txtPozicija.UseFocusColor = True
        '
        'txtValuta
        '
        Me.txtValuta.AcceptsEnter = False
        Me.txtValuta.BackColor = System.Drawing.SystemColors.Window
        Me.txtValuta.Blokirano = False
        Me.txtValuta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtValuta.BojaGreska = System.Drawing.Color.Red
        Me.txtValuta.BrojDecimala = 0
        Me.txtValuta.FocusColor = System.Drawing.Color.Khaki
        Me.txtValuta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtValuta.Greska = False
        Me.txtValuta.Location = New System.Drawing.Point(736, 132)
        Me.txtValuta.MaxLength = 3
        Me.txtValuta.Name = "txtValuta"
        Me.txtValuta.NumberOnly = False
        Me.txtValuta.SelectOnEnter = True
        Me.txtValuta.Size = New System.Drawing.Size(54, 22)
        Me.txtValuta.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtValuta, "Valuta.")
        Me.txtValuta.TotalnoBlokirano = False
        Me.txtValuta.UseFocusColor = True
        '
        'txtCenaFilterUk
        '
        Me.txtCenaFilterUk.AcceptsEnter = False
        Me.txtCenaFilterUk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCenaFilterUk.BackColor = System.Drawing.SystemColors.Window
        Me.txtCenaFilterUk.Blokirano = False
        Me.txtCenaFilterUk.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtCenaFilterUk.BojaGreska = System.Drawing.Color.Red
        Me.txtCenaFilterUk.BrojDecimala = 0
        Me.txtCenaFilterUk.FocusColor = System.Drawing.Color.Khaki
        Me.txtCenaFilterUk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCenaFilterUk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCenaFilterUk.Greska = False
        Me.txtCenaFilterUk.Location = New System.Drawing.Point(830, 598)
        Me.txtCenaFilterUk.MaxLength = 30
        Me.txtCenaFilterUk.Name = "txtCenaFilterUk"
        Me.txtCenaFilterUk.NumberOnly = False
        Me.txtCenaFilterUk.SelectOnEnter = True
        Me.txtCenaFilterUk.Size = New System.Drawing.Size(132, 21)
        Me.txtCenaFilterUk.TabIndex = 26
        Me.txtCenaFilterUk.TabStop = False
        Me.txtCenaFilterUk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtCenaFilterUk, "Ukupno cena filter.")
        Me.txtCenaFilterUk.TotalnoBlokirano = False
        Me.txtCenaFilterUk.UseFocusColor = True
        '
        'txtNapomena
        '
        Me.txtNapomena.AcceptsEnter = False
        Me.txtNapomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNapomena.BackColor = System.Drawing.SystemColors.Window
        Me.txtNapomena.Blokirano = False
        Me.txtNapomena.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNapomena.BojaGreska = System.Drawing.Color.Red
        Me.txtNapomena.BrojDecimala = 0
        Me.txtNapomena.FocusColor = System.Drawing.Color.Khaki
        Me.txtNapomena.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNapomena.Greska = False
        Me.txtNapomena.Location = New System.Drawing.Point(2, 237)
        Me.txtNapomena.MaxLength = 300
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.NumberOnly = False
        Me.txtNapomena.SelectOnEnter = True
        Me.txtNapomena.Size = New System.Drawing.Size(960, 42)
        Me.txtNapomena.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txtNapomena, "Napomena uz specifikaciju.")
        Me.txtNapomena.TotalnoBlokirano = False
        Me.txtNapomena.UseFocusColor = True
        '
        'txtTezinaFilterUk
        '
        Me.txtTezinaFilterUk.AcceptsEnter = False
        Me.txtTezinaFilterUk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTezinaFilterUk.BackColor = System.Drawing.SystemColors.Window
        Me.txtTezinaFilterUk.Blokirano = False
        Me.txtTezinaFilterUk.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTezinaFilterUk.BojaGreska = System.Drawing.Color.Red
        Me.txtTezinaFilterUk.BrojDecimala = 0
        Me.txtTezinaFilterUk.FocusColor = System.Drawing.Color.Khaki
        Me.txtTezinaFilterUk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTezinaFilterUk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTezinaFilterUk.Greska = False
        Me.txtTezinaFilterUk.Location = New System.Drawing.Point(720, 598)
        Me.txtTezinaFilterUk.MaxLength = 30
        Me.txtTezinaFilterUk.Name = "txtTezinaFilterUk"
        Me.txtTezinaFilterUk.NumberOnly = False
        Me.txtTezinaFilterUk.SelectOnEnter = True
        Me.txtTezinaFilterUk.Size = New System.Drawing.Size(109, 21)
        Me.txtTezinaFilterUk.TabIndex = 25
        Me.txtTezinaFilterUk.TabStop = False
        Me.txtTezinaFilterUk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtTezinaFilterUk, "Ukupno težina filter.")
        Me.txtTezinaFilterUk.TotalnoBlokirano = False
        Me.txtTezinaFilterUk.UseFocusColor = True
        '
        'txtCenaUk
        '
        Me.txtCenaUk.AcceptsEnter = False
        Me.txtCenaUk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCenaUk.BackColor = System.Drawing.SystemColors.Window
        Me.txtCenaUk.Blokirano = False
        Me.txtCenaUk.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtCenaUk.BojaGreska = System.Drawing.Color.Red
        Me.txtCenaUk.BrojDecimala = 0
        Me.txtCenaUk.FocusColor = System.Drawing.Color.Khaki
        Me.txtCenaUk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCenaUk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCenaUk.Greska = False
        Me.txtCenaUk.Location = New System.Drawing.Point(830, 620)
        Me.txtCenaUk.MaxLength = 30
        Me.txtCenaUk.Name = "txtCenaUk"
        Me.txtCenaUk.NumberOnly = False
        Me.txtCenaUk.SelectOnEnter = True
        Me.txtCenaUk.Size = New System.Drawing.Size(132, 21)
        Me.txtCenaUk.TabIndex = 29
        Me.txtCenaUk.TabStop = False
        Me.txtCenaUk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtCenaUk, "Ukupno cena.")
        Me.txtCenaUk.TotalnoBlokirano = False
        Me.txtCenaUk.UseFocusColor = True
        '
        'txtKolicinaFilterUk
        '
        Me.txtKolicinaFilterUk.AcceptsEnter = False
        Me.txtKolicinaFilterUk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKolicinaFilterUk.BackColor = System.Drawing.SystemColors.Window
        Me.txtKolicinaFilterUk.Blokirano = False
        Me.txtKolicinaFilterUk.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKolicinaFilterUk.BojaGreska = System.Drawing.Color.Red
        Me.txtKolicinaFilterUk.BrojDecimala = 0
        Me.txtKolicinaFilterUk.FocusColor = System.Drawing.Color.Khaki
        Me.txtKolicinaFilterUk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolicinaFilterUk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKolicinaFilterUk.Greska = False
        Me.txtKolicinaFilterUk.Location = New System.Drawing.Point(601, 598)
        Me.txtKolicinaFilterUk.MaxLength = 30
        Me.txtKolicinaFilterUk.Name = "txtKolicinaFilterUk"
        Me.txtKolicinaFilterUk.NumberOnly = False
        Me.txtKolicinaFilterUk.SelectOnEnter = True
        Me.txtKolicinaFilterUk.Size = New System.Drawing.Size(118, 21)
        Me.txtKolicinaFilterUk.TabIndex = 24
        Me.txtKolicinaFilterUk.TabStop = False
        Me.txtKolicinaFilterUk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtKolicinaFilterUk, "Ukupno količina filter.")
        Me.txtKolicinaFilterUk.TotalnoBlokirano = False
        Me.txtKolicinaFilterUk.UseFocusColor = True
        '
        'txtTezinaUk
        '
        Me.txtTezinaUk.AcceptsEnter = False
        Me.txtTezinaUk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTezinaUk.BackColor = System.Drawing.SystemColors.Window
        Me.txtTezinaUk.Blokirano = False
        Me.txtTezinaUk.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTezinaUk.BojaGreska = System.Drawing.Color.Red
        Me.txtTezinaUk.BrojDecimala = 0
        Me.txtTezinaUk.FocusColor = System.Drawing.Color.Khaki
        Me.txtTezinaUk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTezinaUk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTezinaUk.Greska = False
        Me.txtTezinaUk.Location = New System.Drawing.Point(720, 620)
        Me.txtTezinaUk.MaxLength = 30
        Me.txtTezinaUk.Name = "txtTezinaUk"
        Me.txtTezinaUk.NumberOnly = False
        Me.txtTezinaUk.SelectOnEnter = True
        Me.txtTezinaUk.Size = New System.Drawing.Size(109, 21)
        Me.txtTezinaUk.TabIndex = 28
        Me.txtTezinaUk.TabStop = False
        Me.txtTezinaUk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtTezinaUk, "Ukupno težina.")
        Me.txtTezinaUk.TotalnoBlokirano = False
        Me.txtTezinaUk.UseFocusColor = True
        '
        'txtKolicinaUk
        '
        Me.txtKolicinaUk.AcceptsEnter = False
        Me.txtKolicinaUk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKolicinaUk.BackColor = System.Drawing.SystemColors.Window
        Me.txtKolicinaUk.Blokirano = False
        Me.txtKolicinaUk.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKolicinaUk.BojaGreska = System.Drawing.Color.Red
        Me.txtKolicinaUk.BrojDecimala = 0
        Me.txtKolicinaUk.FocusColor = System.Drawing.Color.Khaki
        Me.txtKolicinaUk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolicinaUk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKolicinaUk.Greska = False
        Me.txtKolicinaUk.Location = New System.Drawing.Point(601, 620)
        Me.txtKolicinaUk.MaxLength = 30
        Me.txtKolicinaUk.Name = "txtKolicinaUk"
        Me.txtKolicinaUk.NumberOnly = False
        Me.txtKolicinaUk.SelectOnEnter = True
        Me.txtKolicinaUk.Size = New System.Drawing.Size(118, 21)
        Me.txtKolicinaUk.TabIndex = 27
        Me.txtKolicinaUk.TabStop = False
        Me.txtKolicinaUk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtKolicinaUk, "Ukupno količina.")
        Me.txtKolicinaUk.TotalnoBlokirano = False
        Me.txtKolicinaUk.UseFocusColor = True
        '
        'txtParitet
        '
        Me.txtParitet.AcceptsEnter = False
        Me.txtParitet.BackColor = System.Drawing.SystemColors.Window
        Me.txtParitet.Blokirano = False
        Me.txtParitet.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtParitet.BojaGreska = System.Drawing.Color.Red
        Me.txtParitet.BrojDecimala = 0
        Me.txtParitet.FocusColor = System.Drawing.Color.Khaki
        Me.txtParitet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParitet.Greska = False
        Me.txtParitet.Location = New System.Drawing.Point(490, 132)
        Me.txtParitet.MaxLength = 3
        Me.txtParitet.Name = "txtParitet"
        Me.txtParitet.NumberOnly = False
        Me.txtParitet.SelectOnEnter = True
        Me.txtParitet.Size = New System.Drawing.Size(34, 22)
        Me.txtParitet.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtParitet, "Paritet.")
        Me.txtParitet.TotalnoBlokirano = False
        Me.txtParitet.UseFocusColor = True
        '
        'txtMetodVrednovanja
        '
        Me.txtMetodVrednovanja.AcceptsEnter = False
        Me.txtMetodVrednovanja.BackColor = System.Drawing.SystemColors.Window
        Me.txtMetodVrednovanja.Blokirano = False
        Me.txtMetodVrednovanja.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMetodVrednovanja.BojaGreska = System.Drawing.Color.Red
        Me.txtMetodVrednovanja.BrojDecimala = 0
        Me.txtMetodVrednovanja.FocusColor = System.Drawing.Color.Khaki
        Me.txtMetodVrednovanja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMetodVrednovanja.Greska = False
        Me.txtMetodVrednovanja.Location = New System.Drawing.Point(78, 160)
        Me.txtMetodVrednovanja.MaxLength = 3
        Me.txtMetodVrednovanja.Name = "txtMetodVrednovanja"
        Me.txtMetodVrednovanja.NumberOnly = True
        Me.txtMetodVrednovanja.SelectOnEnter = True
        Me.txtMetodVrednovanja.Size = New System.Drawing.Size(36, 22)
        Me.txtMetodVrednovanja.TabIndex = 11
        Me.txtMetodVrednovanja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMetodVrednovanja, "Metod vrednovanja.")
        Me.txtMetodVrednovanja.TotalnoBlokirano = False
        Me.txtMetodVrednovanja.UseFocusColor = True
        '
        'txtNamenaUvoza
        '
        Me.txtNamenaUvoza.AcceptsEnter = False
        Me.txtNamenaUvoza.BackColor = System.Drawing.SystemColors.Window
        Me.txtNamenaUvoza.Blokirano = False
        Me.txtNamenaUvoza.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNamenaUvoza.BojaGreska = System.Drawing.Color.Red
        Me.txtNamenaUvoza.BrojDecimala = 0
        Me.txtNamenaUvoza.FocusColor = System.Drawing.Color.Khaki
        Me.txtNamenaUvoza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNamenaUvoza.Greska = False
        Me.txtNamenaUvoza.Location = New System.Drawing.Point(206, 160)
        Me.txtNamenaUvoza.MaxLength = 2
        Me.txtNamenaUvoza.Name = "txtNamenaUvoza"
        Me.txtNamenaUvoza.NumberOnly = False
        Me.txtNamenaUvoza.SelectOnEnter = True
        Me.txtNamenaUvoza.Size = New System.Drawing.Size(36, 22)
        Me.txtNamenaUvoza.TabIndex = 12
        Me.txtNamenaUvoza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtNamenaUvoza, "Namena uvoza.")
        Me.txtNamenaUvoza.TotalnoBlokirano = False
        Me.txtNamenaUvoza.UseFocusColor = True
        '
        'txtKontrolnik
        '
        Me.txtKontrolnik.AcceptsEnter = False
        Me.txtKontrolnik.BackColor = System.Drawing.SystemColors.Window
        Me.txtKontrolnik.Blokirano = False
        Me.txtKontrolnik.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKontrolnik.BojaGreska = System.Drawing.Color.Red
        Me.txtKontrolnik.BrojDecimala = 0
        Me.txtKontrolnik.FocusColor = System.Drawing.Color.Khaki
        Me.txtKontrolnik.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKontrolnik.Greska = False
        Me.txtKontrolnik.Location = New System.Drawing.Point(660, 84)
        Me.txtKontrolnik.MaxLength = 15
        Me.txtKontrolnik.Name = "txtKontrolnik"
        Me.txtKontrolnik.NumberOnly = False
        Me.txtKontrolnik.SelectOnEnter = True
        Me.txtKontrolnik.Size = New System.Drawing.Size(132, 22)
        Me.txtKontrolnik.TabIndex = 6
        Me.txtKontrolnik.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtKontrolnik, "Broj kontrolnika.")
        Me.txtKontrolnik.TotalnoBlokirano = False
        Me.txtKontrolnik.UseFocusColor = True
        '
        'txtEURFilter
        '
        Me.txtEURFilter.AcceptsEnter = True
        Me.txtEURFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtEURFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtEURFilter.Blokirano = False
        Me.txtEURFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtEURFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtEURFilter.BrojDecimala = 0
        Me.txtEURFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtEURFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEURFilter.Greska = False
        Me.txtEURFilter.Location = New System.Drawing.Point(480, 0)
        Me.txtEURFilter.Name = "txtEURFilter"
        Me.txtEURFilter.NumberOnly = True
        Me.txtEURFilter.SelectOnEnter = False
        Me.txtEURFilter.Size = New System.Drawing.Size(66, 22)
        Me.txtEURFilter.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtEURFilter, "Uverenje o poreklu.")
        Me.txtEURFilter.TotalnoBlokirano = False
        Me.txtEURFilter.UseFocusColor = True
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdSnimi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdSnimi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdSnimi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdSnimi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSnimi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSnimi.ForeColor2 = System.Drawing.Color.White
        Me.cmdSnimi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.Icon = CType(resources.GetObject("cmdSnimi.Icon"), System.Drawing.Icon)
        Me.cmdSnimi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSnimi.Image = CType(resources.GetObject("cmdSnimi.Image"), System.Drawing.Image)
        Me.cmdSnimi.Location = New System.Drawing.Point(0, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.TabIndex = 8
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        Me.ToolTip1.SetToolTip(Me.cmdSnimi, "Snimi specifikaciju.")
        '
        'cmdDodaj
        '
        Me.cmdDodaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdDodaj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdDodaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdDodaj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdDodaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDodaj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdDodaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDodaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDodaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdDodaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDodaj.Icon = CType(resources.GetObject("cmdDodaj.Icon"), System.Drawing.Icon)
        Me.cmdDodaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdDodaj.Image = CType(resources.GetObject("cmdDodaj.Image"), System.Drawing.Image)
        Me.cmdDodaj.Location = New System.Drawing.Point(56, 0)
        Me.cmdDodaj.Name = "cmdDodaj"
        Me.cmdDodaj.Pushed = False
        Me.cmdDodaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdDodaj.TabIndex = 5
        Me.cmdDodaj.TabStop = False
        Me.cmdDodaj.Text = "Dodaj"
        Me.ToolTip1.SetToolTip(Me.cmdDodaj, "Dodaj novu stavku za specifikaciju.")
        '
        'cmdBrisi
        '
        Me.cmdBrisi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdBrisi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdBrisi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBrisi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdBrisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdBrisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBrisi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisi.ForeColor2 = System.Drawing.Color.White
        Me.cmdBrisi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisi.Icon = CType(resources.GetObject("cmdBrisi.Icon"), System.Drawing.Icon)
        Me.cmdBrisi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBrisi.Image = CType(resources.GetObject("cmdBrisi.Image"), System.Drawing.Image)
        Me.cmdBrisi.Location = New System.Drawing.Point(108, 0)
        Me.cmdBrisi.Name = "cmdBrisi"
        Me.cmdBrisi.Pushed = False
        Me.cmdBrisi.Size = New System.Drawing.Size(52, 56)
        Me.cmdBrisi.TabIndex = 6
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
        Me.ToolTip1.SetToolTip(Me.cmdBrisi, "Obriši stavku specifikacije koja je označena.")
        '
        'cmdSortiraj
        '
        Me.cmdSortiraj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdSortiraj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdSortiraj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSortiraj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdSortiraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSortiraj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdSortiraj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSortiraj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSortiraj.ForeColor2 = System.Drawing.Color.White
        Me.cmdSortiraj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSortiraj.Icon = Nothing
        Me.cmdSortiraj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSortiraj.Image = CType(resources.GetObject("cmdSortiraj.Image"), System.Drawing.Image)
        Me.cmdSortiraj.Location = New System.Drawing.Point(160, 0)
        Me.cmdSortiraj.Name = "cmdSortiraj"
        Me.cmdSortiraj.Pushed = False
        Me.cmdSortiraj.Size = New System.Drawing.Size(52, 56)
        Me.cmdSortiraj.Style = Logistic.Controls.ButtonStyle.ImageText
        Me.cmdSortiraj.TabIndex = 13
        Me.cmdSortiraj.TabStop = False
        Me.cmdSortiraj.Text = "Sortiraj"
        Me.ToolTip1.SetToolTip(Me.cmdSortiraj, "Sortiraj stavke prema broju fakture i rednom broju stavke u fakturi.")
        '
        'cmdJCI
        '
        Me.cmdJCI.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdJCI.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdJCI.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdJCI.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdJCI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdJCI.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdJCI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdJCI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdJCI.ForeColor2 = System.Drawing.Color.White
        Me.cmdJCI.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdJCI.Icon = CType(resources.GetObject("cmdJCI.Icon"), System.Drawing.Icon)
        Me.cmdJCI.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdJCI.Image = CType(resources.GetObject("cmdJCI.Image"), System.Drawing.Image)
        Me.cmdJCI.Location = New System.Drawing.Point(272, 0)
        Me.cmdJCI.Name = "cmdJCI"
        Me.cmdJCI.Pushed = False
        Me.cmdJCI.Size = New System.Drawing.Size(52, 56)
        Me.cmdJCI.TabIndex = 7
        Me.cmdJCI.TabStop = False
        Me.cmdJCI.Text = "JCI"
        Me.ToolTip1.SetToolTip(Me.cmdJCI, "Kreiraj JCI na osnovu specifikacije.")
        '
        'cmdKontrola
        '
        Me.cmdKontrola.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdKontrola.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdKontrola.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdKontrola.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdKontrola.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKontrola.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdKontrola.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdKontrola.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdKontrola.ForeColor2 = System.Drawing.Color.White
        Me.cmdKontrola.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdKontrola.Icon = Nothing
        Me.cmdKontrola.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdKontrola.Image = CType(resources.GetObject("cmdKontrola.Image"), System.Drawing.Image)
        Me.cmdKontrola.Location = New System.Drawing.Point(324, 0)
        Me.cmdKontrola.Name = "cmdKontrola"
        Me.cmdKontrola.Pushed = False
        Me.cmdKontrola.Size = New System.Drawing.Size(52, 56)
        Me.cmdKontrola.TabIndex = 18
        Me.cmdKontrola.TabStop = False
        Me.cmdKontrola.Text = "Kontola"
        Me.ToolTip1.SetToolTip(Me.cmdKontrola, "Kontrola unetih podataka")
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdStampaj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdStampaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampaj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdStampaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdStampaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.Icon = CType(resources.GetObject("cmdStampaj.Icon"), System.Drawing.Icon)
        Me.cmdStampaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStampaj.Image = CType(resources.GetObject("cmdStampaj.Image"), System.Drawing.Image)
        Me.cmdStampaj.Location = New System.Drawing.Point(380, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.TabIndex = 4
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        Me.ToolTip1.SetToolTip(Me.cmdStampaj, "Štampaj specifikaciju sa listom naimenovanja.")
        '
        'cmdImport
        '
        Me.cmdImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdImport.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdImport.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdImport.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdImport.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdImport.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdImport.ForeColor2 = System.Drawing.Color.White
        Me.cmdImport.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdImport.Icon = Nothing
        Me.cmdImport.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdImport.Image = CType(resources.GetObject("cmdImport.Image"), System.Drawing.Image)
        Me.cmdImport.Location = New System.Drawing.Point(436, 0)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Pushed = False
        Me.cmdImport.Size = New System.Drawing.Size(52, 56)
        Me.cmdImport.TabIndex = 12
        Me.cmdImport.TabStop = False
        Me.cmdImport.Text = "Import"
        Me.ToolTip1.SetToolTip(Me.cmdImport, "Importuje specifikaciju iz TXT fajla.")
        '
        'cmdExport
        '
        Me.cmdExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdExport.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdExport.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdExport.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExport.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdExport.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdExport.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdExport.ForeColor2 = System.Drawing.Color.White
        Me.cmdExport.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdExport.Icon = Nothing
        Me.cmdExport.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdExport.Image = CType(resources.GetObject("cmdExport.Image"), System.Drawing.Image)
        Me.cmdExport.Location = New System.Drawing.Point(488, 0)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Pushed = False
        Me.cmdExport.Size = New System.Drawing.Size(52, 56)
        Me.cmdExport.TabIndex = 16
        Me.cmdExport.TabStop = False
        Me.cmdExport.Text = "Export"
        Me.ToolTip1.SetToolTip(Me.cmdExport, "Export stavki specifikacije.")
        '
        'dtgvStavke
        '
        Me.dtgvStavke.AllowUserToAddRows = False
        Me.dtgvStavke.AllowUserToDeleteRows = False
        Me.dtgvStavke.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvStavke.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgvStavke.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvStavke.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dtgvStavke.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvStavke.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvStavke.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dtgvStavke.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvStavke.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgvStavke.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvStavke.ContextMenuStrip = Me.cmnuStavke
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvStavke.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtgvStavke.EnableHeadersVisualStyles = False
        Me.dtgvStavke.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvStavke.Location = New System.Drawing.Point(2, 308)
        Me.dtgvStavke.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.dtgvStavke.Name = "dtgvStavke"
        Me.dtgvStavke.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.dtgvStavke.RowHeadersWidth = 30
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvStavke.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dtgvStavke.Size = New System.Drawing.Size(962, 288)
        Me.dtgvStavke.TabIndex = 18
        Me.dtgvStavke.VirtualMode = True
        '
        'cmnuStavke
        '
        Me.cmnuStavke.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuKopiraj, Me.cmnuNalepi, Me.cmnuNalepiStavku, Me.ToolStripMenuItem1, Me.cmnuObrisiStavke, Me.NalepiRedToolStripMenuItem, Me.cmnuSnimiUSifarnik, Me.ToolStripMenuItem2, Me.cmnuDodajStavke})
        Me.cmnuStavke.Name = "cmnuStavke"
        Me.cmnuStavke.Size = New System.Drawing.Size(212, 154)
        '
        'cmnuKopiraj
        '
        Me.cmnuKopiraj.Name = "cmnuKopiraj"
        Me.cmnuKopiraj.ShortcutKeyDisplayString = "Ctrl + C"
        Me.cmnuKopiraj.Size = New System.Drawing.Size(211, 22)
        Me.cmnuKopiraj.Text = "Kopiraj"
        '
        'cmnuNalepi
        '
        Me.cmnuNalepi.Name = "cmnuNalepi"
        Me.cmnuNalepi.ShortcutKeyDisplayString = "Ctrl + V"
        Me.cmnuNalepi.Size = New System.Drawing.Size(211, 22)
        Me.cmnuNalepi.Text = "Nalepi"
        '
        'cmnuNalepiStavku
        '
        Me.cmnuNalepiStavku.Name = "cmnuNalepiStavku"
        Me.cmnuNalepiStavku.Size = New System.Drawing.Size(211, 22)
        Me.cmnuNalepiStavku.Text = "Nalepi novu stavku"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(208, 6)
        '
        'cmnuObrisiStavke
        '
        Me.cmnuObrisiStavke.Name = "cmnuObrisiStavke"
        Me.cmnuObrisiStavke.ShortcutKeyDisplayString = "F8"
        Me.cmnuObrisiStavke.Size = New System.Drawing.Size(211, 22)
        Me.cmnuObrisiStavke.Text = "O&briši stavke"
        '
        'NalepiRedToolStripMenuItem
        '
        Me.NalepiRedToolStripMenuItem.Name = "NalepiRedToolStripMenuItem"
        Me.NalepiRedToolStripMenuItem.Size = New System.Drawing.Size(208, 6)
        '
        'cmnuSnimiUSifarnik
        '
        Me.cmnuSnimiUSifarnik.Name = "cmnuSnimiUSifarnik"
        Me.cmnuSnimiUSifarnik.ShortcutKeyDisplayString = "F6"
        Me.cmnuSnimiUSifarnik.Size = New System.Drawing.Size(211, 22)
        Me.cmnuSnimiUSifarnik.Text = "Snimi stavku u šifarnik"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(208, 6)
        '
        'cmnuDodajStavke
        '
        Me.cmnuDodajStavke.Name = "cmnuDodajStavke"
        Me.cmnuDodajStavke.ShortcutKeyDisplayString = "F11"
        Me.cmnuDodajStavke.Size = New System.Drawing.Size(211, 22)
        Me.cmnuDodajStavke.Text = "Dodaj stavke"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.txtEURFilter)
        Me.Panel1.Controls.Add(Me.cmdResetFilter)
        Me.Panel1.Controls.Add(Me.txtNazivFilter)
        Me.Panel1.Controls.Add(Me.txtCenaFilter)
        Me.Panel1.Controls.Add(Me.txtJMFilter)
        Me.Panel1.Controls.Add(Me.txtTezinaFilter)
        Me.Panel1.Controls.Add(Me.txtZPFilter)
        Me.Panel1.Controls.Add(Me.txtKolFilter)
        Me.Panel1.Controls.Add(Me.txtTOznakaFilter)
        Me.Panel1.Controls.Add(Me.txtSifraFilter)
        Me.Panel1.Controls.Add(Me.txtRBFaktureFilter)
        Me.Panel1.Controls.Add(Me.txtBrojFaktureFilter)
        Me.Panel1.Location = New System.Drawing.Point(2, 281)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(962, 24)
        Me.Panel1.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(262, 598)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(338, 22)
        Me.Label14.TabIndex = 309
        Me.Label14.Text = "Ukupno filter /Količina, Težina, Cena/:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 196)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(958, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 301
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line6
        '
        Me.Line6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(2, 597)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(960, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line6.TabIndex = 310
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line5
        '
        Me.Line5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(2, 82)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(958, 1)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line5.TabIndex = 301
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Line3
        '
        Me.Line3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 279)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(960, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 300
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 638)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(964, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 299
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line4.Horizontalna = False
        Me.Line4.Location = New System.Drawing.Point(426, 86)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(1, 68)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 301
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Line7
        '
        Me.Line7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(2, 156)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(958, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line7.TabIndex = 301
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line8.Horizontalna = False
        Me.Line8.Location = New System.Drawing.Point(426, 162)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(1, 32)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line8.TabIndex = 301
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'tlbNalog
        '
        Me.tlbNalog.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbNalog.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbNalog.Buttons.Add(Me.cmdSnimi)
        Me.tlbNalog.Buttons.Add(Me.Separator1)
        Me.tlbNalog.Buttons.Add(Me.cmdDodaj)
        Me.tlbNalog.Buttons.Add(Me.cmdBrisi)
        Me.tlbNalog.Buttons.Add(Me.cmdSortiraj)
        Me.tlbNalog.Buttons.Add(Me.Separator4)
        Me.tlbNalog.Buttons.Add(Me.cmdTroskovi)
        Me.tlbNalog.Buttons.Add(Me.Separator3)
        Me.tlbNalog.Buttons.Add(Me.cmdJCI)
        Me.tlbNalog.Buttons.Add(Me.cmdKontrola)
        Me.tlbNalog.Buttons.Add(Me.Separator2)
        Me.tlbNalog.Buttons.Add(Me.cmdStampaj)
        Me.tlbNalog.Buttons.Add(Me.Separator5)
        Me.tlbNalog.Buttons.Add(Me.cmdImport)
        Me.tlbNalog.Buttons.Add(Me.cmdExport)
        Me.tlbNalog.Buttons.Add(Me.Separator6)
        Me.tlbNalog.Buttons.Add(Me.cmdIsprave)
        Me.tlbNalog.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbNalog.Controls.Add(Me.cmdSnimi)
        Me.tlbNalog.Controls.Add(Me.Separator1)
        Me.tlbNalog.Controls.Add(Me.cmdDodaj)
        Me.tlbNalog.Controls.Add(Me.cmdBrisi)
        Me.tlbNalog.Controls.Add(Me.cmdSortiraj)
        Me.tlbNalog.Controls.Add(Me.Separator4)
        Me.tlbNalog.Controls.Add(Me.cmdTroskovi)
        Me.tlbNalog.Controls.Add(Me.Separator3)
        Me.tlbNalog.Controls.Add(Me.cmdJCI)
        Me.tlbNalog.Controls.Add(Me.cmdKontrola)
        Me.tlbNalog.Controls.Add(Me.Separator2)
        Me.tlbNalog.Controls.Add(Me.cmdStampaj)
        Me.tlbNalog.Controls.Add(Me.Separator5)
        Me.tlbNalog.Controls.Add(Me.cmdImport)
        Me.tlbNalog.Controls.Add(Me.cmdExport)
        Me.tlbNalog.Controls.Add(Me.Separator6)
        Me.tlbNalog.Controls.Add(Me.cmdIsprave)
        Me.tlbNalog.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbNalog.Image = CType(resources.GetObject("tlbNalog.Image"), System.Drawing.Image)
        Me.tlbNalog.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbNalog.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbNalog.Location = New System.Drawing.Point(0, 0)
        Me.tlbNalog.Name = "tlbNalog"
        Me.tlbNalog.Size = New System.Drawing.Size(964, 58)
        Me.tlbNalog.TabIndex = 296
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator1.BorderColor = System.Drawing.Color.Empty
        Me.Separator1.ClickColor = System.Drawing.Color.Empty
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator1.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator1.HoverColor = System.Drawing.Color.Empty
        Me.Separator1.Icon = Nothing
        Me.Separator1.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Image = Nothing
        Me.Separator1.Location = New System.Drawing.Point(52, 0)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Pushed = False
        Me.Separator1.Size = New System.Drawing.Size(4, 56)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Text
        Me.Separator1.TabIndex = 9
        Me.Separator1.TabStop = False
        Me.Separator1.Text = "separator1"
        '
        'Separator4
        '
        Me.Separator4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator4.BorderColor = System.Drawing.Color.Empty
        Me.Separator4.ClickColor = System.Drawing.Color.Empty
        Me.Separator4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator4.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator4.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator4.HoverColor = System.Drawing.Color.Empty
        Me.Separator4.Icon = Nothing
        Me.Separator4.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator4.Image = Nothing
        Me.Separator4.Location = New System.Drawing.Point(212, 0)
        Me.Separator4.Name = "Separator4"
        Me.Separator4.Pushed = False
        Me.Separator4.Size = New System.Drawing.Size(4, 56)
        Me.Separator4.Style = Logistic.Controls.ButtonStyle.Text
        Me.Separator4.TabIndex = 14
        Me.Separator4.TabStop = False
        '
        'cmdTroskovi
        '
        Me.cmdTroskovi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdTroskovi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdTroskovi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdTroskovi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdTroskovi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdTroskovi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdTroskovi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdTroskovi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdTroskovi.ForeColor2 = System.Drawing.Color.White
        Me.cmdTroskovi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdTroskovi.Icon = Nothing
        Me.cmdTroskovi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdTroskovi.Image = CType(resources.GetObject("cmdTroskovi.Image"), System.Drawing.Image)
        Me.cmdTroskovi.Location = New System.Drawing.Point(216, 0)
        Me.cmdTroskovi.Name = "cmdTroskovi"
        Me.cmdTroskovi.Pushed = False
        Me.cmdTroskovi.Size = New System.Drawing.Size(52, 56)
        Me.cmdTroskovi.TabIndex = 15
        Me.cmdTroskovi.TabStop = False
        Me.cmdTroskovi.Text = "~Trošak"
        '
        'Separator3
        '
        Me.Separator3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator3.BorderColor = System.Drawing.Color.Empty
        Me.Separator3.ClickColor = System.Drawing.Color.Empty
        Me.Separator3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator3.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator3.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator3.HoverColor = System.Drawing.Color.Empty
        Me.Separator3.Icon = Nothing
        Me.Separator3.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator3.Image = Nothing
        Me.Separator3.Location = New System.Drawing.Point(268, 0)
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Pushed = False
        Me.Separator3.Size = New System.Drawing.Size(4, 56)
        Me.Separator3.Style = Logistic.Controls.ButtonStyle.Text
        Me.Separator3.TabIndex = 11
        Me.Separator3.TabStop = False
        Me.Separator3.Text = "Separator3"
        '
        'Separator2
        '
        Me.Separator2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator2.BorderColor = System.Drawing.Color.Empty
        Me.Separator2.ClickColor = System.Drawing.Color.Empty
        Me.Separator2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator2.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator2.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator2.HoverColor = System.Drawing.Color.Empty
        Me.Separator2.Icon = Nothing
        Me.Separator2.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator2.Image = Nothing
        Me.Separator2.Location = New System.Drawing.Point(376, 0)
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Pushed = False
        Me.Separator2.Size = New System.Drawing.Size(4, 56)
        Me.Separator2.Style = Logistic.Controls.ButtonStyle.Text
        Me.Separator2.TabIndex = 10
        Me.Separator2.TabStop = False
        Me.Separator2.Text = "ToolbarButtonEx1"
        '
        'Separator5
        '
        Me.Separator5.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator5.BorderColor = System.Drawing.Color.Empty
        Me.Separator5.ClickColor = System.Drawing.Color.Empty
        Me.Separator5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator5.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator5.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator5.HoverColor = System.Drawing.Color.Empty
        Me.Separator5.Icon = Nothing
        Me.Separator5.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator5.Image = Nothing
        Me.Separator5.Location = New System.Drawing.Point(432, 0)
        Me.Separator5.Name = "Separator5"
        Me.Separator5.Pushed = False
        Me.Separator5.Size = New System.Drawing.Size(4, 56)
        Me.Separator5.Style = Logistic.Controls.ButtonStyle.Text
        Me.Separator5.TabIndex = 17
        Me.Separator5.TabStop = False
        Me.Separator5.Text = "ToolbarButtonEx1"
        '
        'Separator6
        '
        Me.Separator6.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator6.BorderColor = System.Drawing.Color.Empty
        Me.Separator6.ClickColor = System.Drawing.Color.Empty
        Me.Separator6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator6.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator6.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator6.HoverColor = System.Drawing.Color.Empty
        Me.Separator6.Icon = Nothing
        Me.Separator6.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator6.Image = Nothing
        Me.Separator6.Location = New System.Drawing.Point(540, 0)
        Me.Separator6.Name = "Separator6"
        Me.Separator6.Pushed = False
        Me.Separator6.Size = New System.Drawing.Size(4, 56)
        Me.Separator6.Style = Logistic.Controls.ButtonStyle.Text
        Me.Separator6.TabIndex = 19
        Me.Separator6.TabStop = False
        Me.Separator6.Text = "ToolbarButtonEx1"
        '
        'cmdIsprave
        '
        Me.cmdIsprave.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdIsprave.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdIsprave.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIsprave.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdIsprave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIsprave.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIsprave.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdIsprave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIsprave.ForeColor2 = System.Drawing.Color.White
        Me.cmdIsprave.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIsprave.Icon = Nothing
        Me.cmdIsprave.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIsprave.Image = CType(resources.GetObject("cmdIsprave.Image"), System.Drawing.Image)
        Me.cmdIsprave.Location = New System.Drawing.Point(544, 0)
        Me.cmdIsprave.Name = "cmdIsprave"
        Me.cmdIsprave.Pushed = False
        Me.cmdIsprave.Size = New System.Drawing.Size(52, 56)
        Me.cmdIsprave.TabIndex = 20
        Me.cmdIsprave.TabStop = False
        Me.cmdIsprave.Text = "Isprave"
        '
        'cmdProveriTekst
        '
        Me.cmdProveriTekst.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdProveriTekst.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdProveriTekst.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdProveriTekst.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdProveriTekst.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdProveriTekst.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdProveriTekst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdProveriTekst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdProveriTekst.Curvature = 2
        Me.cmdProveriTekst.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdProveriTekst.DropDownMenu = Nothing
        Me.cmdProveriTekst.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdProveriTekst.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdProveriTekst.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdProveriTekst.Icon = CType(resources.GetObject("cmdProveriTekst.Icon"), System.Drawing.Icon)
        Me.cmdProveriTekst.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdProveriTekst.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdProveriTekst.Location = New System.Drawing.Point(938, 643)
        Me.cmdProveriTekst.Name = "cmdProveriTekst"
        Me.cmdProveriTekst.Size = New System.Drawing.Size(24, 20)
        Me.cmdProveriTekst.TabIndex = 537
        Me.cmdProveriTekst.TabStop = False
        Me.cmdProveriTekst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmNalogCarinjenje
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(964, 664)
        Me.Controls.Add(Me.cmdProveriTekst)
        Me.Controls.Add(Me.txtMestoPariteta)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dtgvStavke)
        Me.Controls.Add(Me.dtDatum)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblUkupno)
        Me.Controls.Add(Me.cmdAdresar)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.cmbPosaoVrsta)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.txtNazivPreduzeca)
        Me.Controls.Add(Me.txtAdresaPreduzeca)
        Me.Controls.Add(Me.txtPIBPreduzeca)
        Me.Controls.Add(Me.txtPozicija)
        Me.Controls.Add(Me.txtValuta)
        Me.Controls.Add(Me.txtCenaFilterUk)
        Me.Controls.Add(Me.txtNapomena)
        Me.Controls.Add(Me.txtTezinaFilterUk)
        Me.Controls.Add(Me.txtCenaUk)
        Me.Controls.Add(Me.txtKolicinaFilterUk)
        Me.Controls.Add(Me.txtTezinaUk)
        Me.Controls.Add(Me.txtKolicinaUk)
        Me.Controls.Add(Me.txtParitet)
        Me.Controls.Add(Me.txtMetodVrednovanja)
        Me.Controls.Add(Me.txtNamenaUvoza)
        Me.Controls.Add(Me.txtKontrolnik)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.tlbNalog)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblVrstaPosla)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.chkGodinaFaktura)
        Me.Controls.Add(Me.chkSifraRobe)
        Me.Controls.Add(Me.Label9)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmNalogCarinjenje"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SPECIFIKACIJA ZA CARINJENJE"
        CType(Me.dtgvStavke, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuStavke.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tlbNalog.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
