Partial Class frmObracunDazbina
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmObracunDazbina))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboNaimenovanja = New System.Windows.Forms.ComboBox()
        Me.lblUkupnoBruto = New Logistic.Controls.LabelEx()
        Me.lblUkupnoNeto = New Logistic.Controls.LabelEx()
        Me.lblKurs = New Logistic.Controls.LabelEx()
        Me.lblUkupnaVrednost = New Logistic.Controls.LabelEx()
        Me.lblDopunskaJedinicaUkupno = New Logistic.Controls.LabelEx()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dtDatum = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.rchTroskovi = New Logistic.Controls.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl()
        Me.lblValuta = New Logistic.Controls.LabelEx()
        Me.cboDopunskaJedinica = New System.Windows.Forms.ComboBox()
        Me.lblNetoMasa = New Logistic.Controls.LabelEx()
        Me.lblCenaRobe = New Logistic.Controls.LabelEx()
        Me.lblTarifniBroj = New Logistic.Controls.LabelEx()
        Me.lblBrutoMasa = New Logistic.Controls.LabelEx()
        Me.lblDopunskaJedinica = New Logistic.Controls.LabelEx()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtStopaCarine = New Logistic.Controls.TextBoxEx()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkRasutiTeret = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSIfraPorez = New Logistic.Controls.LabelEx()
        Me.lblJM = New Logistic.Controls.LabelEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelEx1 = New Logistic.Controls.PanelEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Line6 = New Logistic.Controls.Line()
        Me.Line5 = New Logistic.Controls.Line()
        Me.Line7 = New Logistic.Controls.Line()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtKorigovanaCena = New Logistic.Controls.TextBoxEx()
        Me.ttObracun = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtSifraAkciza = New Logistic.Controls.TextBoxEx()
        Me.txtStatistickaVrednost = New Logistic.Controls.TextBoxEx()
        Me.txtProcenatStatistickaVrednost = New Logistic.Controls.TextBoxEx()
        Me.Line4 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Line8 = New Logistic.Controls.Line()
        Me.Line9 = New Logistic.Controls.Line()
        Me.Line10 = New Logistic.Controls.Line()
        Me.Line11 = New Logistic.Controls.Line()
        Me.Line12 = New Logistic.Controls.Line()
        Me.Line13 = New Logistic.Controls.Line()
        Me.Line14 = New Logistic.Controls.Line()
        Me.tlbAdresar = New Logistic.Controls.ToolBarEx()
        Me.cmdObracun = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdAkciza = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdPorez = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx2 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdPodesi = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx5 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx6 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdPrebaci = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx3 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdDazbine = New Logistic.Controls.ToolbarButtonEx()
        Me.PanelEx2 = New Logistic.Controls.PanelEx()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.R47P2 = New Logistic.Controls.TextBoxEx()
        Me.R47P7 = New Logistic.Controls.TextBoxEx()
        Me.R47P17 = New Logistic.Controls.TextBoxEx()
        Me.R47P22 = New Logistic.Controls.TextBoxEx()
        Me.R47P27 = New Logistic.Controls.TextBoxEx()
        Me.R47P32 = New Logistic.Controls.TextBoxEx()
        Me.R47P37 = New Logistic.Controls.TextBoxEx()
        Me.R47P42 = New Logistic.Controls.TextBoxEx()
        Me.R47P43 = New Logistic.Controls.TextBoxEx()
        Me.R47P18 = New Logistic.Controls.TextBoxEx()
        Me.R47P3 = New Logistic.Controls.TextBoxEx()
        Me.R47P38 = New Logistic.Controls.TextBoxEx()
        Me.R47P13 = New Logistic.Controls.TextBoxEx()
        Me.R47P23 = New Logistic.Controls.TextBoxEx()
        Me.R47P8 = New Logistic.Controls.TextBoxEx()
        Me.R47P33 = New Logistic.Controls.TextBoxEx()
        Me.R47P28 = New Logistic.Controls.TextBoxEx()
        Me.R47P9 = New Logistic.Controls.TextBoxEx()
        Me.R47P34 = New Logistic.Controls.TextBoxEx()
        Me.R47P29 = New Logistic.Controls.TextBoxEx()
        Me.R47P39 = New Logistic.Controls.TextBoxEx()
        Me.R47P14 = New Logistic.Controls.TextBoxEx()
        Me.R47P24 = New Logistic.Controls.TextBoxEx()
        Me.R47P19 = New Logistic.Controls.TextBoxEx()
        Me.R47P4 = New Logistic.Controls.TextBoxEx()
        Me.R47P44 = New Logistic.Controls.TextBoxEx()
        Me.R47P1 = New Logistic.Controls.TextBoxEx()
        Me.R47P6 = New Logistic.Controls.TextBoxEx()
        Me.R47P11 = New Logistic.Controls.TextBoxEx()
        Me.R47P16 = New Logistic.Controls.TextBoxEx()
        Me.R47P21 = New Logistic.Controls.TextBoxEx()
        Me.R47P26 = New Logistic.Controls.TextBoxEx()
        Me.R47P31 = New Logistic.Controls.TextBoxEx()
        Me.R47P36 = New Logistic.Controls.TextBoxEx()
        Me.R47P41 = New Logistic.Controls.TextBoxEx()
        Me.R47P10 = New Logistic.Controls.TextBoxEx()
        Me.R47P35 = New Logistic.Controls.TextBoxEx()
        Me.R47P30 = New Logistic.Controls.TextBoxEx()
        Me.R47P40 = New Logistic.Controls.TextBoxEx()
        Me.R47P15 = New Logistic.Controls.TextBoxEx()
        Me.R47P25 = New Logistic.Controls.TextBoxEx()
        Me.R47P20 = New Logistic.Controls.TextBoxEx()
        Me.R47P5 = New Logistic.Controls.TextBoxEx()
        Me.R47P45 = New Logistic.Controls.TextBoxEx()
        Me.Line57 = New Logistic.Controls.Line()
        Me.Line58 = New Logistic.Controls.Line()
        Me.Line59 = New Logistic.Controls.Line()
        Me.Line60 = New Logistic.Controls.Line()
        Me.Line61 = New Logistic.Controls.Line()
        Me.Line63 = New Logistic.Controls.Line()
        Me.R47P12 = New Logistic.Controls.TextBoxEx()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDJZP = New Logistic.Controls.LabelEx()
        Me.cboDJZP = New System.Windows.Forms.ComboBox()
        Me.chkKorigovanaCena = New System.Windows.Forms.CheckBox()
        Me.chkDeduktivniMetod = New System.Windows.Forms.CheckBox()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblR36 = New Logistic.Controls.LabelEx()
        Me.Line15 = New Logistic.Controls.Line()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelEx1.SuspendLayout()
        Me.tlbAdresar.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(0, 571)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(754, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "(F9) - Izvrši obračun    (Enter) - Prebaci podatke"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(534, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Naimenovanje:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboNaimenovanja
        '
        Me.cboNaimenovanja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNaimenovanja.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboNaimenovanja.Location = New System.Drawing.Point(652, 26)
        Me.cboNaimenovanja.Name = "cboNaimenovanja"
        Me.cboNaimenovanja.Size = New System.Drawing.Size(100, 22)
        Me.cboNaimenovanja.TabIndex = 4
        '
        'lblUkupnoBruto
        '
        Me.lblUkupnoBruto.BackColor = System.Drawing.Color.Transparent
        Me.lblUkupnoBruto.BorderColor = System.Drawing.Color.Transparent
        Me.lblUkupnoBruto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkupnoBruto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkupnoBruto.Location = New System.Drawing.Point(602, 130)
        Me.lblUkupnoBruto.Name = "lblUkupnoBruto"
        Me.lblUkupnoBruto.Size = New System.Drawing.Size(104, 18)
        Me.lblUkupnoBruto.TabIndex = 0
        Me.lblUkupnoBruto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkupnoNeto
        '
        Me.lblUkupnoNeto.BackColor = System.Drawing.Color.Transparent
        Me.lblUkupnoNeto.BorderColor = System.Drawing.Color.Transparent
        Me.lblUkupnoNeto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkupnoNeto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkupnoNeto.Location = New System.Drawing.Point(602, 148)
        Me.lblUkupnoNeto.Name = "lblUkupnoNeto"
        Me.lblUkupnoNeto.Size = New System.Drawing.Size(104, 18)
        Me.lblUkupnoNeto.TabIndex = 0
        Me.lblUkupnoNeto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKurs
        '
        Me.lblKurs.BackColor = System.Drawing.Color.Transparent
        Me.lblKurs.BorderColor = System.Drawing.Color.Transparent
        Me.lblKurs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKurs.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblKurs.Location = New System.Drawing.Point(602, 106)
        Me.lblKurs.Name = "lblKurs"
        Me.lblKurs.Size = New System.Drawing.Size(104, 18)
        Me.lblKurs.TabIndex = 0
        Me.lblKurs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkupnaVrednost
        '
        Me.lblUkupnaVrednost.BackColor = System.Drawing.Color.Transparent
        Me.lblUkupnaVrednost.BorderColor = System.Drawing.Color.Transparent
        Me.lblUkupnaVrednost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkupnaVrednost.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkupnaVrednost.Location = New System.Drawing.Point(602, 86)
        Me.lblUkupnaVrednost.Name = "lblUkupnaVrednost"
        Me.lblUkupnaVrednost.Size = New System.Drawing.Size(104, 18)
        Me.lblUkupnaVrednost.TabIndex = 0
        Me.lblUkupnaVrednost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDopunskaJedinicaUkupno
        '
        Me.lblDopunskaJedinicaUkupno.BackColor = System.Drawing.Color.Transparent
        Me.lblDopunskaJedinicaUkupno.BorderColor = System.Drawing.Color.Transparent
        Me.lblDopunskaJedinicaUkupno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDopunskaJedinicaUkupno.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDopunskaJedinicaUkupno.Location = New System.Drawing.Point(602, 172)
        Me.lblDopunskaJedinicaUkupno.Name = "lblDopunskaJedinicaUkupno"
        Me.lblDopunskaJedinicaUkupno.Size = New System.Drawing.Size(104, 22)
        Me.lblDopunskaJedinicaUkupno.TabIndex = 0
        Me.lblDopunskaJedinicaUkupno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(454, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(146, 18)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Ukupna bruto masa:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label16.Location = New System.Drawing.Point(454, 106)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(146, 18)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Kurs:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl22
        '
        Me.lbl22.BackColor = System.Drawing.Color.Transparent
        Me.lbl22.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl22.Location = New System.Drawing.Point(454, 86)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(146, 18)
        Me.lbl22.TabIndex = 0
        Me.lbl22.Text = "Uk. vrednost (R 22):"
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label19.Location = New System.Drawing.Point(454, 172)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(146, 22)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Dop.jed. (R 41) po JM:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label20.Location = New System.Drawing.Point(454, 150)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(146, 18)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Ukupna neto masa:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtDatum
        '
        Me.dtDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatum.Location = New System.Drawing.Point(652, 2)
        Me.dtDatum.Name = "dtDatum"
        Me.dtDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtDatum.Size = New System.Drawing.Size(100, 22)
        Me.dtDatum.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label23.Location = New System.Drawing.Point(552, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Datum obračuna:"
        '
        'rchTroskovi
        '
        Me.rchTroskovi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rchTroskovi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rchTroskovi.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rchTroskovi.Location = New System.Drawing.Point(4, 6)
        Me.rchTroskovi.Name = "rchTroskovi"
        Me.rchTroskovi.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rchTroskovi.Size = New System.Drawing.Size(416, 255)
        Me.rchTroskovi.TabIndex = 10
        Me.rchTroskovi.Text = ""
        '
        'lblValuta
        '
        Me.lblValuta.BackColor = System.Drawing.Color.Transparent
        Me.lblValuta.BorderColor = System.Drawing.Color.Transparent
        Me.lblValuta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblValuta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblValuta.Location = New System.Drawing.Point(710, 84)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(42, 22)
        Me.lblValuta.TabIndex = 0
        Me.lblValuta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboDopunskaJedinica
        '
        Me.cboDopunskaJedinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDopunskaJedinica.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboDopunskaJedinica.Location = New System.Drawing.Point(710, 170)
        Me.cboDopunskaJedinica.Name = "cboDopunskaJedinica"
        Me.cboDopunskaJedinica.Size = New System.Drawing.Size(42, 22)
        Me.cboDopunskaJedinica.TabIndex = 4
        '
        'lblNetoMasa
        '
        Me.lblNetoMasa.BackColor = System.Drawing.Color.Transparent
        Me.lblNetoMasa.BorderColor = System.Drawing.Color.Transparent
        Me.lblNetoMasa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNetoMasa.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNetoMasa.Location = New System.Drawing.Point(602, 473)
        Me.lblNetoMasa.Name = "lblNetoMasa"
        Me.lblNetoMasa.Size = New System.Drawing.Size(144, 22)
        Me.lblNetoMasa.TabIndex = 0
        Me.lblNetoMasa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCenaRobe
        '
        Me.lblCenaRobe.BackColor = System.Drawing.Color.Transparent
        Me.lblCenaRobe.BorderColor = System.Drawing.Color.Transparent
        Me.lblCenaRobe.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCenaRobe.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblCenaRobe.Location = New System.Drawing.Point(602, 353)
        Me.lblCenaRobe.Name = "lblCenaRobe"
        Me.lblCenaRobe.Size = New System.Drawing.Size(144, 22)
        Me.lblCenaRobe.TabIndex = 0
        Me.lblCenaRobe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTarifniBroj
        '
        Me.lblTarifniBroj.BackColor = System.Drawing.Color.Transparent
        Me.lblTarifniBroj.BorderColor = System.Drawing.Color.Transparent
        Me.lblTarifniBroj.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTarifniBroj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblTarifniBroj.Location = New System.Drawing.Point(602, 303)
        Me.lblTarifniBroj.Name = "lblTarifniBroj"
        Me.lblTarifniBroj.Size = New System.Drawing.Size(144, 22)
        Me.lblTarifniBroj.TabIndex = 0
        Me.lblTarifniBroj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBrutoMasa
        '
        Me.lblBrutoMasa.BackColor = System.Drawing.Color.Transparent
        Me.lblBrutoMasa.BorderColor = System.Drawing.Color.Transparent
        Me.lblBrutoMasa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBrutoMasa.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblBrutoMasa.Location = New System.Drawing.Point(602, 449)
        Me.lblBrutoMasa.Name = "lblBrutoMasa"
        Me.lblBrutoMasa.Size = New System.Drawing.Size(144, 22)
        Me.lblBrutoMasa.TabIndex = 0
        Me.lblBrutoMasa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDopunskaJedinica
        '
        Me.lblDopunskaJedinica.BackColor = System.Drawing.Color.Transparent
        Me.lblDopunskaJedinica.BorderColor = System.Drawing.Color.Transparent
        Me.lblDopunskaJedinica.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDopunskaJedinica.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDopunskaJedinica.Location = New System.Drawing.Point(602, 497)
        Me.lblDopunskaJedinica.Name = "lblDopunskaJedinica"
        Me.lblDopunskaJedinica.Size = New System.Drawing.Size(102, 22)
        Me.lblDopunskaJedinica.TabIndex = 0
        Me.lblDopunskaJedinica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(456, 303)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 22)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Tarifni broj:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(456, 353)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(144, 22)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Cena (Rubrika 42):"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(456, 447)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(144, 22)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Bruto masa (Rubrika 35):"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label24.Location = New System.Drawing.Point(456, 497)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(144, 22)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Dopunska jedinica (R41):"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(456, 329)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(144, 22)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Stopa carine:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label27.Location = New System.Drawing.Point(456, 469)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(144, 22)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Neto masa (Rubrika 38):"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStopaCarine
        '
        Me.txtStopaCarine.AcceptsEnter = False
        Me.txtStopaCarine.BackColor = System.Drawing.SystemColors.Window
        Me.txtStopaCarine.Blokirano = False
        Me.txtStopaCarine.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtStopaCarine.BojaGreska = System.Drawing.Color.Red
        Me.txtStopaCarine.BrojDecimala = 2
        Me.txtStopaCarine.FocusColor = System.Drawing.SystemColors.Window
        Me.txtStopaCarine.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStopaCarine.Greska = False
        Me.txtStopaCarine.Location = New System.Drawing.Point(599, 327)
        Me.txtStopaCarine.Name = "txtStopaCarine"
        Me.txtStopaCarine.NumberOnly = True
        Me.txtStopaCarine.SelectOnEnter = False
        Me.txtStopaCarine.Size = New System.Drawing.Size(39, 22)
        Me.txtStopaCarine.TabIndex = 1
        Me.txtStopaCarine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttObracun.SetToolTip(Me.txtStopaCarine, "Promenite carinsku stopu.")
        Me.txtStopaCarine.TotalnoBlokirano = False
        Me.txtStopaCarine.UseFocusColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(434, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(208, 14)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "DEKLARACIJA (UNETI PODACI):"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(434, 283)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(318, 14)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "IZABRANO NAIMENOVANJE (UNETI PODACI):"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkRasutiTeret
        '
        Me.chkRasutiTeret.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRasutiTeret.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkRasutiTeret.Location = New System.Drawing.Point(602, 552)
        Me.chkRasutiTeret.Name = "chkRasutiTeret"
        Me.chkRasutiTeret.Size = New System.Drawing.Size(104, 16)
        Me.chkRasutiTeret.TabIndex = 148
        Me.chkRasutiTeret.Text = "Rasuti teret"
        Me.ttObracun.SetToolTip(Me.chkRasutiTeret, "Ukoliko želite da se težinska taksa obračunava kao za rasuti teret označite ovu o" &
        "pciju.")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(2, 283)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "PRIKAZ OBRAČUNA:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(456, 401)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 22)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Porez (R33-5/1):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSIfraPorez
        '
        Me.lblSIfraPorez.BackColor = System.Drawing.Color.Transparent
        Me.lblSIfraPorez.BorderColor = System.Drawing.Color.Transparent
        Me.lblSIfraPorez.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSIfraPorez.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblSIfraPorez.Location = New System.Drawing.Point(602, 401)
        Me.lblSIfraPorez.Name = "lblSIfraPorez"
        Me.lblSIfraPorez.Size = New System.Drawing.Size(144, 22)
        Me.lblSIfraPorez.TabIndex = 0
        Me.lblSIfraPorez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJM
        '
        Me.lblJM.BackColor = System.Drawing.Color.Transparent
        Me.lblJM.BorderColor = System.Drawing.Color.Transparent
        Me.lblJM.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblJM.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblJM.Location = New System.Drawing.Point(724, 497)
        Me.lblJM.Name = "lblJM"
        Me.lblJM.Size = New System.Drawing.Size(22, 22)
        Me.lblJM.TabIndex = 0
        Me.lblJM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(700, 497)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 22)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "JM:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelEx1
        '
        Me.PanelEx1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.PanelEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEx1.Controls.Add(Me.rchTroskovi)
        Me.PanelEx1.Curvature = 4
        Me.PanelEx1.Location = New System.Drawing.Point(2, 299)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(424, 264)
        Me.PanelEx1.TabIndex = 149
        '
        'Line3
        '
        Me.Line3.Horizontalna = False
        Me.Line3.Location = New System.Drawing.Point(428, 66)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(1, 225)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 151
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line3"
        '
        'Line6
        '
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(2, 297)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 1
        Me.Line6.Size = New System.Drawing.Size(750, 1)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line6.TabIndex = 150
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line1"
        '
        'Line5
        '
        Me.Line5.Horizontalna = False
        Me.Line5.Location = New System.Drawing.Point(429, 303)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(1, 260)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line5.TabIndex = 151
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line3"
        '
        'Line7
        '
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(430, 80)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(322, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line7.TabIndex = 150
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(456, 423)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 22)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Akciza:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKorigovanaCena
        '
        Me.txtKorigovanaCena.AcceptsEnter = False
        Me.txtKorigovanaCena.BackColor = System.Drawing.SystemColors.Window
        Me.txtKorigovanaCena.Blokirano = False
        Me.txtKorigovanaCena.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtKorigovanaCena.BojaGreska = System.Drawing.Color.Red
        Me.txtKorigovanaCena.BrojDecimala = 2
        Me.txtKorigovanaCena.FocusColor = System.Drawing.SystemColors.Window
        Me.txtKorigovanaCena.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKorigovanaCena.Greska = False
        Me.txtKorigovanaCena.Location = New System.Drawing.Point(599, 375)
        Me.txtKorigovanaCena.Name = "txtKorigovanaCena"
        Me.txtKorigovanaCena.NumberOnly = True
        Me.txtKorigovanaCena.SelectOnEnter = False
        Me.txtKorigovanaCena.Size = New System.Drawing.Size(151, 22)
        Me.txtKorigovanaCena.TabIndex = 2
        Me.txtKorigovanaCena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttObracun.SetToolTip(Me.txtKorigovanaCena, "Unesite korigovanu cenu za obračun carinskih dažbina.")
        Me.txtKorigovanaCena.TotalnoBlokirano = False
        Me.txtKorigovanaCena.UseFocusColor = False
        '
        'txtSifraAkciza
        '
        Me.txtSifraAkciza.AcceptsEnter = False
        Me.txtSifraAkciza.BackColor = System.Drawing.SystemColors.Window
        Me.txtSifraAkciza.Blokirano = False
        Me.txtSifraAkciza.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifraAkciza.BojaGreska = System.Drawing.Color.Red
        Me.txtSifraAkciza.BrojDecimala = 0
        Me.txtSifraAkciza.FocusColor = System.Drawing.SystemColors.Window
        Me.txtSifraAkciza.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSifraAkciza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSifraAkciza.Greska = False
        Me.txtSifraAkciza.Location = New System.Drawing.Point(599, 423)
        Me.txtSifraAkciza.MaxLength = 4
        Me.txtSifraAkciza.Name = "txtSifraAkciza"
        Me.txtSifraAkciza.NumberOnly = False
        Me.txtSifraAkciza.SelectOnEnter = False
        Me.txtSifraAkciza.Size = New System.Drawing.Size(151, 22)
        Me.txtSifraAkciza.TabIndex = 3
        Me.txtSifraAkciza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttObracun.SetToolTip(Me.txtSifraAkciza, "Unesite/promenite šifru akcize koja e se obračunavati.")
        Me.txtSifraAkciza.TotalnoBlokirano = False
        Me.txtSifraAkciza.UseFocusColor = False
        '
        'txtStatistickaVrednost
        '
        Me.txtStatistickaVrednost.AcceptsEnter = False
        Me.txtStatistickaVrednost.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatistickaVrednost.Blokirano = False
        Me.txtStatistickaVrednost.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtStatistickaVrednost.BojaGreska = System.Drawing.Color.Red
        Me.txtStatistickaVrednost.BrojDecimala = 2
        Me.txtStatistickaVrednost.FocusColor = System.Drawing.SystemColors.Window
        Me.txtStatistickaVrednost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatistickaVrednost.Greska = False
        Me.txtStatistickaVrednost.Location = New System.Drawing.Point(600, 522)
        Me.txtStatistickaVrednost.Name = "txtStatistickaVrednost"
        Me.txtStatistickaVrednost.NumberOnly = True
        Me.txtStatistickaVrednost.ReadOnly = True
        Me.txtStatistickaVrednost.SelectOnEnter = False
        Me.txtStatistickaVrednost.Size = New System.Drawing.Size(151, 22)
        Me.txtStatistickaVrednost.TabIndex = 167
        Me.txtStatistickaVrednost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttObracun.SetToolTip(Me.txtStatistickaVrednost, "Statistička vrednost (R46)")
        Me.txtStatistickaVrednost.TotalnoBlokirano = True
        Me.txtStatistickaVrednost.UseFocusColor = False
        '
        'txtProcenatStatistickaVrednost
        '
        Me.txtProcenatStatistickaVrednost.AcceptsEnter = False
        Me.txtProcenatStatistickaVrednost.BackColor = System.Drawing.SystemColors.Window
        Me.txtProcenatStatistickaVrednost.Blokirano = False
        Me.txtProcenatStatistickaVrednost.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtProcenatStatistickaVrednost.BojaGreska = System.Drawing.Color.Red
        Me.txtProcenatStatistickaVrednost.BrojDecimala = 2
        Me.txtProcenatStatistickaVrednost.FocusColor = System.Drawing.SystemColors.Window
        Me.txtProcenatStatistickaVrednost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProcenatStatistickaVrednost.Greska = False
        Me.txtProcenatStatistickaVrednost.Location = New System.Drawing.Point(710, 244)
        Me.txtProcenatStatistickaVrednost.Name = "txtProcenatStatistickaVrednost"
        Me.txtProcenatStatistickaVrednost.NumberOnly = True
        Me.txtProcenatStatistickaVrednost.SelectOnEnter = False
        Me.txtProcenatStatistickaVrednost.Size = New System.Drawing.Size(42, 22)
        Me.txtProcenatStatistickaVrednost.TabIndex = 169
        Me.txtProcenatStatistickaVrednost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttObracun.SetToolTip(Me.txtProcenatStatistickaVrednost, "Unesite procenat za koji želite da uveate statističku vrednost.")
        Me.txtProcenatStatistickaVrednost.TotalnoBlokirano = False
        Me.txtProcenatStatistickaVrednost.UseFocusColor = False
        '
        'Line4
        '
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(433, 240)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(322, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 150
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 569)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(754, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 156
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Line8
        '
        Me.Line8.Horizontalna = True
        Me.Line8.Location = New System.Drawing.Point(434, 126)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(322, 1)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line8.TabIndex = 150
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'Line9
        '
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(434, 168)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(318, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line9.TabIndex = 150
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'Line10
        '
        Me.Line10.Horizontalna = True
        Me.Line10.Location = New System.Drawing.Point(434, 353)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(318, 1)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line10.TabIndex = 150
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        '
        'Line11
        '
        Me.Line11.Horizontalna = True
        Me.Line11.Location = New System.Drawing.Point(434, 399)
        Me.Line11.Name = "Line11"
        Me.Line11.Sirina = 1
        Me.Line11.Size = New System.Drawing.Size(318, 1)
        Me.Line11.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line11.TabIndex = 150
        Me.Line11.TabStop = False
        Me.Line11.Text = "Line1"
        '
        'Line12
        '
        Me.Line12.Horizontalna = True
        Me.Line12.Location = New System.Drawing.Point(434, 447)
        Me.Line12.Name = "Line12"
        Me.Line12.Sirina = 1
        Me.Line12.Size = New System.Drawing.Size(318, 1)
        Me.Line12.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line12.TabIndex = 150
        Me.Line12.TabStop = False
        Me.Line12.Text = "Line1"
        '
        'Line13
        '
        Me.Line13.Horizontalna = True
        Me.Line13.Location = New System.Drawing.Point(434, 495)
        Me.Line13.Name = "Line13"
        Me.Line13.Sirina = 1
        Me.Line13.Size = New System.Drawing.Size(318, 1)
        Me.Line13.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line13.TabIndex = 150
        Me.Line13.TabStop = False
        Me.Line13.Text = "Line1"
        '
        'Line14
        '
        Me.Line14.Horizontalna = True
        Me.Line14.Location = New System.Drawing.Point(434, 519)
        Me.Line14.Name = "Line14"
        Me.Line14.Sirina = 1
        Me.Line14.Size = New System.Drawing.Size(318, 1)
        Me.Line14.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line14.TabIndex = 150
        Me.Line14.TabStop = False
        Me.Line14.Text = "Line1"
        '
        'tlbAdresar
        '
        Me.tlbAdresar.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbAdresar.Buttons.Add(Me.cmdObracun)
        Me.tlbAdresar.Buttons.Add(Me.ToolbarButtonEx1)
        Me.tlbAdresar.Buttons.Add(Me.cmdAkciza)
        Me.tlbAdresar.Buttons.Add(Me.cmdPorez)
        Me.tlbAdresar.Buttons.Add(Me.ToolbarButtonEx2)
        Me.tlbAdresar.Buttons.Add(Me.cmdPodesi)
        Me.tlbAdresar.Buttons.Add(Me.ToolbarButtonEx5)
        Me.tlbAdresar.Buttons.Add(Me.cmdStampaj)
        Me.tlbAdresar.Buttons.Add(Me.ToolbarButtonEx6)
        Me.tlbAdresar.Buttons.Add(Me.cmdPrebaci)
        Me.tlbAdresar.Buttons.Add(Me.ToolbarButtonEx3)
        Me.tlbAdresar.Buttons.Add(Me.cmdDazbine)
        Me.tlbAdresar.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbAdresar.Controls.Add(Me.dtDatum)
        Me.tlbAdresar.Controls.Add(Me.cboNaimenovanja)
        Me.tlbAdresar.Controls.Add(Me.Label23)
        Me.tlbAdresar.Controls.Add(Me.Label2)
        Me.tlbAdresar.Controls.Add(Me.cmdObracun)
        Me.tlbAdresar.Controls.Add(Me.ToolbarButtonEx1)
        Me.tlbAdresar.Controls.Add(Me.cmdAkciza)
        Me.tlbAdresar.Controls.Add(Me.cmdPorez)
        Me.tlbAdresar.Controls.Add(Me.ToolbarButtonEx2)
        Me.tlbAdresar.Controls.Add(Me.cmdPodesi)
        Me.tlbAdresar.Controls.Add(Me.ToolbarButtonEx5)
        Me.tlbAdresar.Controls.Add(Me.cmdStampaj)
        Me.tlbAdresar.Controls.Add(Me.ToolbarButtonEx6)
        Me.tlbAdresar.Controls.Add(Me.cmdPrebaci)
        Me.tlbAdresar.Controls.Add(Me.ToolbarButtonEx3)
        Me.tlbAdresar.Controls.Add(Me.cmdDazbine)
        Me.tlbAdresar.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbAdresar.Image = Nothing
        Me.tlbAdresar.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbAdresar.Location = New System.Drawing.Point(0, 0)
        Me.tlbAdresar.Name = "tlbAdresar"
        Me.tlbAdresar.Size = New System.Drawing.Size(754, 58)
        Me.tlbAdresar.TabIndex = 163
        '
        'cmdObracun
        '
        Me.cmdObracun.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdObracun.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdObracun.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdObracun.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdObracun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdObracun.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdObracun.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdObracun.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdObracun.ForeColor2 = System.Drawing.Color.White
        Me.cmdObracun.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdObracun.Icon = CType(resources.GetObject("cmdObracun.Icon"), System.Drawing.Icon)
        Me.cmdObracun.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdObracun.Image = CType(resources.GetObject("cmdObracun.Image"), System.Drawing.Image)
        Me.cmdObracun.Location = New System.Drawing.Point(0, 0)
        Me.cmdObracun.Name = "cmdObracun"
        Me.cmdObracun.Pushed = False
        Me.cmdObracun.Size = New System.Drawing.Size(52, 56)
        Me.cmdObracun.TabIndex = 4
        Me.cmdObracun.TabStop = False
        Me.cmdObracun.Text = "Obračun"
        '
        'ToolbarButtonEx1
        '
        Me.ToolbarButtonEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx1.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolbarButtonEx1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Icon = Nothing
        Me.ToolbarButtonEx1.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.Image = Nothing
        Me.ToolbarButtonEx1.Location = New System.Drawing.Point(52, 0)
        Me.ToolbarButtonEx1.Name = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Pushed = False
        Me.ToolbarButtonEx1.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx1.Style = Logistic.Controls.ButtonStyle.Space
        Me.ToolbarButtonEx1.TabIndex = 7
        Me.ToolbarButtonEx1.TabStop = False
        Me.ToolbarButtonEx1.Text = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Visible = False
        '
        'cmdAkciza
        '
        Me.cmdAkciza.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdAkciza.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdAkciza.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdAkciza.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdAkciza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAkciza.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdAkciza.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdAkciza.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdAkciza.ForeColor2 = System.Drawing.Color.White
        Me.cmdAkciza.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdAkciza.Icon = CType(resources.GetObject("cmdAkciza.Icon"), System.Drawing.Icon)
        Me.cmdAkciza.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdAkciza.Image = CType(resources.GetObject("cmdAkciza.Image"), System.Drawing.Image)
        Me.cmdAkciza.Location = New System.Drawing.Point(56, 0)
        Me.cmdAkciza.Name = "cmdAkciza"
        Me.cmdAkciza.Pushed = False
        Me.cmdAkciza.Size = New System.Drawing.Size(52, 56)
        Me.cmdAkciza.TabIndex = 6
        Me.cmdAkciza.TabStop = False
        Me.cmdAkciza.Text = "Akciza"
        Me.cmdAkciza.Visible = False
        '
        'cmdPorez
        '
        Me.cmdPorez.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdPorez.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdPorez.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdPorez.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdPorez.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPorez.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdPorez.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPorez.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPorez.ForeColor2 = System.Drawing.Color.White
        Me.cmdPorez.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPorez.Icon = CType(resources.GetObject("cmdPorez.Icon"), System.Drawing.Icon)
        Me.cmdPorez.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdPorez.Image = CType(resources.GetObject("cmdPorez.Image"), System.Drawing.Image)
        Me.cmdPorez.Location = New System.Drawing.Point(108, 0)
        Me.cmdPorez.Name = "cmdPorez"
        Me.cmdPorez.Pushed = False
        Me.cmdPorez.Size = New System.Drawing.Size(52, 56)
        Me.cmdPorez.TabIndex = 8
        Me.cmdPorez.TabStop = False
        Me.cmdPorez.Text = "Porez"
        Me.cmdPorez.Visible = False
        '
        'ToolbarButtonEx2
        '
        Me.ToolbarButtonEx2.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx2.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx2.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolbarButtonEx2.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx2.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx2.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx2.Icon = Nothing
        Me.ToolbarButtonEx2.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx2.Image = Nothing
        Me.ToolbarButtonEx2.Location = New System.Drawing.Point(160, 0)
        Me.ToolbarButtonEx2.Name = "ToolbarButtonEx2"
        Me.ToolbarButtonEx2.Pushed = False
        Me.ToolbarButtonEx2.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx2.Style = Logistic.Controls.ButtonStyle.Space
        Me.ToolbarButtonEx2.TabIndex = 9
        Me.ToolbarButtonEx2.TabStop = False
        Me.ToolbarButtonEx2.Text = "ToolbarButtonEx2"
        '
        'cmdPodesi
        '
        Me.cmdPodesi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdPodesi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdPodesi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdPodesi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdPodesi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPodesi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdPodesi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPodesi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPodesi.ForeColor2 = System.Drawing.Color.White
        Me.cmdPodesi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPodesi.Icon = CType(resources.GetObject("cmdPodesi.Icon"), System.Drawing.Icon)
        Me.cmdPodesi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdPodesi.Image = CType(resources.GetObject("cmdPodesi.Image"), System.Drawing.Image)
        Me.cmdPodesi.Location = New System.Drawing.Point(164, 0)
        Me.cmdPodesi.Name = "cmdPodesi"
        Me.cmdPodesi.Pushed = False
        Me.cmdPodesi.Size = New System.Drawing.Size(52, 56)
        Me.cmdPodesi.TabIndex = 10
        Me.cmdPodesi.TabStop = False
        Me.cmdPodesi.Text = "Podesi"
        '
        'ToolbarButtonEx5
        '
        Me.ToolbarButtonEx5.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx5.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx5.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolbarButtonEx5.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx5.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx5.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx5.Icon = Nothing
        Me.ToolbarButtonEx5.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx5.Image = Nothing
        Me.ToolbarButtonEx5.Location = New System.Drawing.Point(216, 0)
        Me.ToolbarButtonEx5.Name = "ToolbarButtonEx5"
        Me.ToolbarButtonEx5.Pushed = False
        Me.ToolbarButtonEx5.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx5.Style = Logistic.Controls.ButtonStyle.Space
        Me.ToolbarButtonEx5.TabIndex = 12
        Me.ToolbarButtonEx5.TabStop = False
        Me.ToolbarButtonEx5.Text = "ToolbarButtonEx5"
        Me.ToolbarButtonEx5.Visible = False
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
        Me.cmdStampaj.Location = New System.Drawing.Point(220, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.TabIndex = 11
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        '
        'ToolbarButtonEx6
        '
        Me.ToolbarButtonEx6.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx6.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx6.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolbarButtonEx6.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx6.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx6.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx6.Icon = Nothing
        Me.ToolbarButtonEx6.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx6.Image = Nothing
        Me.ToolbarButtonEx6.Location = New System.Drawing.Point(272, 0)
        Me.ToolbarButtonEx6.Name = "ToolbarButtonEx6"
        Me.ToolbarButtonEx6.Pushed = False
        Me.ToolbarButtonEx6.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx6.Style = Logistic.Controls.ButtonStyle.Space
        Me.ToolbarButtonEx6.TabIndex = 13
        Me.ToolbarButtonEx6.TabStop = False
        Me.ToolbarButtonEx6.Text = "ToolbarButtonEx6"
        '
        'cmdPrebaci
        '
        Me.cmdPrebaci.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdPrebaci.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdPrebaci.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdPrebaci.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdPrebaci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrebaci.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdPrebaci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrebaci.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPrebaci.ForeColor2 = System.Drawing.Color.White
        Me.cmdPrebaci.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPrebaci.Icon = CType(resources.GetObject("cmdPrebaci.Icon"), System.Drawing.Icon)
        Me.cmdPrebaci.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdPrebaci.Image = CType(resources.GetObject("cmdPrebaci.Image"), System.Drawing.Image)
        Me.cmdPrebaci.Location = New System.Drawing.Point(276, 0)
        Me.cmdPrebaci.Name = "cmdPrebaci"
        Me.cmdPrebaci.Pushed = False
        Me.cmdPrebaci.Size = New System.Drawing.Size(52, 56)
        Me.cmdPrebaci.TabIndex = 14
        Me.cmdPrebaci.TabStop = False
        Me.cmdPrebaci.Text = "Prebaci"
        '
        'ToolbarButtonEx3
        '
        Me.ToolbarButtonEx3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx3.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx3.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolbarButtonEx3.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx3.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx3.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx3.Icon = Nothing
        Me.ToolbarButtonEx3.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx3.Image = Nothing
        Me.ToolbarButtonEx3.Location = New System.Drawing.Point(328, 0)
        Me.ToolbarButtonEx3.Name = "ToolbarButtonEx3"
        Me.ToolbarButtonEx3.Pushed = False
        Me.ToolbarButtonEx3.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx3.Style = Logistic.Controls.ButtonStyle.Space
        Me.ToolbarButtonEx3.TabIndex = 15
        Me.ToolbarButtonEx3.TabStop = False
        Me.ToolbarButtonEx3.Text = "ToolbarButtonEx3"
        '
        'cmdDazbine
        '
        Me.cmdDazbine.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdDazbine.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdDazbine.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdDazbine.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdDazbine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDazbine.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdDazbine.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.cmdDazbine.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDazbine.ForeColor2 = System.Drawing.Color.White
        Me.cmdDazbine.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDazbine.Icon = Nothing
        Me.cmdDazbine.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdDazbine.Image = CType(resources.GetObject("cmdDazbine.Image"), System.Drawing.Image)
        Me.cmdDazbine.Location = New System.Drawing.Point(332, 0)
        Me.cmdDazbine.Name = "cmdDazbine"
        Me.cmdDazbine.Pushed = False
        Me.cmdDazbine.Size = New System.Drawing.Size(52, 56)
        Me.cmdDazbine.TabIndex = 16
        Me.cmdDazbine.TabStop = False
        Me.cmdDazbine.Text = "Dažbine"
        '
        'PanelEx2
        '
        Me.PanelEx2.BorderColor = System.Drawing.Color.SlateGray
        Me.PanelEx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEx2.Controls.Add(Me.Label45)
        Me.PanelEx2.Controls.Add(Me.Label46)
        Me.PanelEx2.Controls.Add(Me.Label47)
        Me.PanelEx2.Controls.Add(Me.Label48)
        Me.PanelEx2.Controls.Add(Me.Label49)
        Me.PanelEx2.Controls.Add(Me.R47P2)
        Me.PanelEx2.Controls.Add(Me.R47P7)
        Me.PanelEx2.Controls.Add(Me.R47P17)
        Me.PanelEx2.Controls.Add(Me.R47P22)
        Me.PanelEx2.Controls.Add(Me.R47P27)
        Me.PanelEx2.Controls.Add(Me.R47P32)
        Me.PanelEx2.Controls.Add(Me.R47P37)
        Me.PanelEx2.Controls.Add(Me.R47P42)
        Me.PanelEx2.Controls.Add(Me.R47P43)
        Me.PanelEx2.Controls.Add(Me.R47P18)
        Me.PanelEx2.Controls.Add(Me.R47P3)
        Me.PanelEx2.Controls.Add(Me.R47P38)
        Me.PanelEx2.Controls.Add(Me.R47P13)
        Me.PanelEx2.Controls.Add(Me.R47P23)
        Me.PanelEx2.Controls.Add(Me.R47P8)
        Me.PanelEx2.Controls.Add(Me.R47P33)
        Me.PanelEx2.Controls.Add(Me.R47P28)
        Me.PanelEx2.Controls.Add(Me.R47P9)
        Me.PanelEx2.Controls.Add(Me.R47P34)
        Me.PanelEx2.Controls.Add(Me.R47P29)
        Me.PanelEx2.Controls.Add(Me.R47P39)
        Me.PanelEx2.Controls.Add(Me.R47P14)
        Me.PanelEx2.Controls.Add(Me.R47P24)
        Me.PanelEx2.Controls.Add(Me.R47P19)
        Me.PanelEx2.Controls.Add(Me.R47P4)
        Me.PanelEx2.Controls.Add(Me.R47P44)
        Me.PanelEx2.Controls.Add(Me.R47P1)
        Me.PanelEx2.Controls.Add(Me.R47P6)
        Me.PanelEx2.Controls.Add(Me.R47P11)
        Me.PanelEx2.Controls.Add(Me.R47P16)
        Me.PanelEx2.Controls.Add(Me.R47P21)
        Me.PanelEx2.Controls.Add(Me.R47P26)
        Me.PanelEx2.Controls.Add(Me.R47P31)
        Me.PanelEx2.Controls.Add(Me.R47P36)
        Me.PanelEx2.Controls.Add(Me.R47P41)
        Me.PanelEx2.Controls.Add(Me.R47P10)
        Me.PanelEx2.Controls.Add(Me.R47P35)
        Me.PanelEx2.Controls.Add(Me.R47P30)
        Me.PanelEx2.Controls.Add(Me.R47P40)
        Me.PanelEx2.Controls.Add(Me.R47P15)
        Me.PanelEx2.Controls.Add(Me.R47P25)
        Me.PanelEx2.Controls.Add(Me.R47P20)
        Me.PanelEx2.Controls.Add(Me.R47P5)
        Me.PanelEx2.Controls.Add(Me.R47P45)
        Me.PanelEx2.Controls.Add(Me.Line57)
        Me.PanelEx2.Controls.Add(Me.Line58)
        Me.PanelEx2.Controls.Add(Me.Line59)
        Me.PanelEx2.Controls.Add(Me.Line60)
        Me.PanelEx2.Controls.Add(Me.Line61)
        Me.PanelEx2.Controls.Add(Me.Line63)
        Me.PanelEx2.Controls.Add(Me.R47P12)
        Me.PanelEx2.Curvature = 4
        Me.PanelEx2.Location = New System.Drawing.Point(2, 60)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(422, 186)
        Me.PanelEx2.TabIndex = 164
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.Location = New System.Drawing.Point(12, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 12)
        Me.Label45.TabIndex = 497
        Me.Label45.Text = "Vrsta"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label46.Location = New System.Drawing.Point(48, 4)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(136, 12)
        Me.Label46.TabIndex = 498
        Me.Label46.Text = "Osnovica"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.White
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label47.Location = New System.Drawing.Point(192, 4)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(70, 12)
        Me.Label47.TabIndex = 499
        Me.Label47.Text = "Stopa"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.White
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label48.Location = New System.Drawing.Point(268, 4)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(124, 12)
        Me.Label48.TabIndex = 495
        Me.Label48.Text = "Iznos"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.White
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label49.Location = New System.Drawing.Point(400, 4)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(18, 12)
        Me.Label49.TabIndex = 496
        Me.Label49.Text = "NP"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'R47P2
        '
        Me.R47P2.AcceptsEnter = False
        Me.R47P2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P2.Blokirano = False
        Me.R47P2.BojaBlokirano = System.Drawing.Color.White
        Me.R47P2.BojaGreska = System.Drawing.Color.Red
        Me.R47P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P2.BrojDecimala = 2
        Me.R47P2.FocusColor = System.Drawing.Color.Khaki
        Me.R47P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P2.Greska = False
        Me.R47P2.Location = New System.Drawing.Point(48, 18)
        Me.R47P2.MaxLength = 15
        Me.R47P2.Name = "R47P2"
        Me.R47P2.NumberOnly = True
        Me.R47P2.ReadOnly = True
        Me.R47P2.SelectOnEnter = True
        Me.R47P2.Size = New System.Drawing.Size(138, 18)
        Me.R47P2.TabIndex = 444
        Me.R47P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P2.TotalnoBlokirano = False
        Me.R47P2.UseFocusColor = True
        '
        'R47P7
        '
        Me.R47P7.AcceptsEnter = False
        Me.R47P7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P7.Blokirano = False
        Me.R47P7.BojaBlokirano = System.Drawing.Color.White
        Me.R47P7.BojaGreska = System.Drawing.Color.Red
        Me.R47P7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P7.BrojDecimala = 2
        Me.R47P7.FocusColor = System.Drawing.Color.Khaki
        Me.R47P7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P7.Greska = False
        Me.R47P7.Location = New System.Drawing.Point(48, 36)
        Me.R47P7.MaxLength = 15
        Me.R47P7.Name = "R47P7"
        Me.R47P7.NumberOnly = True
        Me.R47P7.ReadOnly = True
        Me.R47P7.SelectOnEnter = True
        Me.R47P7.Size = New System.Drawing.Size(138, 18)
        Me.R47P7.TabIndex = 449
        Me.R47P7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P7.TotalnoBlokirano = False
        Me.R47P7.UseFocusColor = True
        '
        'R47P17
        '
        Me.R47P17.AcceptsEnter = False
        Me.R47P17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P17.Blokirano = False
        Me.R47P17.BojaBlokirano = System.Drawing.Color.White
        Me.R47P17.BojaGreska = System.Drawing.Color.Red
        Me.R47P17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P17.BrojDecimala = 2
        Me.R47P17.FocusColor = System.Drawing.Color.Khaki
        Me.R47P17.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P17.Greska = False
        Me.R47P17.Location = New System.Drawing.Point(48, 72)
        Me.R47P17.MaxLength = 15
        Me.R47P17.Name = "R47P17"
        Me.R47P17.NumberOnly = True
        Me.R47P17.ReadOnly = True
        Me.R47P17.SelectOnEnter = True
        Me.R47P17.Size = New System.Drawing.Size(138, 18)
        Me.R47P17.TabIndex = 459
        Me.R47P17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P17.TotalnoBlokirano = False
        Me.R47P17.UseFocusColor = True
        '
        'R47P22
        '
        Me.R47P22.AcceptsEnter = False
        Me.R47P22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P22.Blokirano = False
        Me.R47P22.BojaBlokirano = System.Drawing.Color.White
        Me.R47P22.BojaGreska = System.Drawing.Color.Red
        Me.R47P22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P22.BrojDecimala = 2
        Me.R47P22.FocusColor = System.Drawing.Color.Khaki
        Me.R47P22.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P22.Greska = False
        Me.R47P22.Location = New System.Drawing.Point(48, 90)
        Me.R47P22.MaxLength = 15
        Me.R47P22.Name = "R47P22"
        Me.R47P22.NumberOnly = True
        Me.R47P22.ReadOnly = True
        Me.R47P22.SelectOnEnter = True
        Me.R47P22.Size = New System.Drawing.Size(138, 18)
        Me.R47P22.TabIndex = 464
        Me.R47P22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P22.TotalnoBlokirano = False
        Me.R47P22.UseFocusColor = True
        '
        'R47P27
        '
        Me.R47P27.AcceptsEnter = False
        Me.R47P27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P27.Blokirano = False
        Me.R47P27.BojaBlokirano = System.Drawing.Color.White
        Me.R47P27.BojaGreska = System.Drawing.Color.Red
        Me.R47P27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P27.BrojDecimala = 2
        Me.R47P27.FocusColor = System.Drawing.Color.Khaki
        Me.R47P27.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P27.Greska = False
        Me.R47P27.Location = New System.Drawing.Point(48, 108)
        Me.R47P27.MaxLength = 15
        Me.R47P27.Name = "R47P27"
        Me.R47P27.NumberOnly = True
        Me.R47P27.ReadOnly = True
        Me.R47P27.SelectOnEnter = True
        Me.R47P27.Size = New System.Drawing.Size(138, 18)
        Me.R47P27.TabIndex = 469
        Me.R47P27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P27.TotalnoBlokirano = False
        Me.R47P27.UseFocusColor = True
        '
        'R47P32
        '
        Me.R47P32.AcceptsEnter = False
        Me.R47P32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P32.Blokirano = False
        Me.R47P32.BojaBlokirano = System.Drawing.Color.White
        Me.R47P32.BojaGreska = System.Drawing.Color.Red
        Me.R47P32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P32.BrojDecimala = 2
        Me.R47P32.FocusColor = System.Drawing.Color.Khaki
        Me.R47P32.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P32.Greska = False
        Me.R47P32.Location = New System.Drawing.Point(48, 126)
        Me.R47P32.MaxLength = 15
        Me.R47P32.Name = "R47P32"
        Me.R47P32.NumberOnly = True
        Me.R47P32.ReadOnly = True
        Me.R47P32.SelectOnEnter = True
        Me.R47P32.Size = New System.Drawing.Size(138, 18)
        Me.R47P32.TabIndex = 474
        Me.R47P32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P32.TotalnoBlokirano = False
        Me.R47P32.UseFocusColor = True
        '
        'R47P37
        '
        Me.R47P37.AcceptsEnter = False
        Me.R47P37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P37.Blokirano = False
        Me.R47P37.BojaBlokirano = System.Drawing.Color.White
        Me.R47P37.BojaGreska = System.Drawing.Color.Red
        Me.R47P37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P37.BrojDecimala = 2
        Me.R47P37.FocusColor = System.Drawing.Color.Khaki
        Me.R47P37.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P37.Greska = False
        Me.R47P37.Location = New System.Drawing.Point(48, 144)
        Me.R47P37.MaxLength = 15
        Me.R47P37.Name = "R47P37"
        Me.R47P37.NumberOnly = True
        Me.R47P37.ReadOnly = True
        Me.R47P37.SelectOnEnter = True
        Me.R47P37.Size = New System.Drawing.Size(138, 18)
        Me.R47P37.TabIndex = 479
        Me.R47P37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P37.TotalnoBlokirano = False
        Me.R47P37.UseFocusColor = True
        '
        'R47P42
        '
        Me.R47P42.AcceptsEnter = False
        Me.R47P42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P42.Blokirano = False
        Me.R47P42.BojaBlokirano = System.Drawing.Color.White
        Me.R47P42.BojaGreska = System.Drawing.Color.Red
        Me.R47P42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P42.BrojDecimala = 2
        Me.R47P42.FocusColor = System.Drawing.Color.Khaki
        Me.R47P42.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P42.Greska = False
        Me.R47P42.Location = New System.Drawing.Point(48, 162)
        Me.R47P42.MaxLength = 15
        Me.R47P42.Name = "R47P42"
        Me.R47P42.NumberOnly = True
        Me.R47P42.ReadOnly = True
        Me.R47P42.SelectOnEnter = True
        Me.R47P42.Size = New System.Drawing.Size(138, 18)
        Me.R47P42.TabIndex = 484
        Me.R47P42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P42.TotalnoBlokirano = False
        Me.R47P42.UseFocusColor = True
        '
        'R47P43
        '
        Me.R47P43.AcceptsEnter = False
        Me.R47P43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P43.Blokirano = False
        Me.R47P43.BojaBlokirano = System.Drawing.Color.White
        Me.R47P43.BojaGreska = System.Drawing.Color.Red
        Me.R47P43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P43.BrojDecimala = 2
        Me.R47P43.FocusColor = System.Drawing.Color.Khaki
        Me.R47P43.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P43.Greska = False
        Me.R47P43.Location = New System.Drawing.Point(188, 162)
        Me.R47P43.MaxLength = 15
        Me.R47P43.Name = "R47P43"
        Me.R47P43.NumberOnly = True
        Me.R47P43.ReadOnly = True
        Me.R47P43.SelectOnEnter = True
        Me.R47P43.Size = New System.Drawing.Size(76, 18)
        Me.R47P43.TabIndex = 485
        Me.R47P43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P43.TotalnoBlokirano = False
        Me.R47P43.UseFocusColor = True
        '
        'R47P18
        '
        Me.R47P18.AcceptsEnter = False
        Me.R47P18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P18.Blokirano = False
        Me.R47P18.BojaBlokirano = System.Drawing.Color.White
        Me.R47P18.BojaGreska = System.Drawing.Color.Red
        Me.R47P18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P18.BrojDecimala = 2
        Me.R47P18.FocusColor = System.Drawing.Color.Khaki
        Me.R47P18.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P18.Greska = False
        Me.R47P18.Location = New System.Drawing.Point(188, 72)
        Me.R47P18.MaxLength = 15
        Me.R47P18.Name = "R47P18"
        Me.R47P18.NumberOnly = True
        Me.R47P18.ReadOnly = True
        Me.R47P18.SelectOnEnter = True
        Me.R47P18.Size = New System.Drawing.Size(76, 18)
        Me.R47P18.TabIndex = 460
        Me.R47P18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P18.TotalnoBlokirano = False
        Me.R47P18.UseFocusColor = True
        '
        'R47P3
        '
        Me.R47P3.AcceptsEnter = False
        Me.R47P3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P3.Blokirano = False
        Me.R47P3.BojaBlokirano = System.Drawing.Color.White
        Me.R47P3.BojaGreska = System.Drawing.Color.Red
        Me.R47P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P3.BrojDecimala = 2
        Me.R47P3.FocusColor = System.Drawing.Color.Khaki
        Me.R47P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P3.Greska = False
        Me.R47P3.Location = New System.Drawing.Point(188, 18)
        Me.R47P3.MaxLength = 15
        Me.R47P3.Name = "R47P3"
        Me.R47P3.NumberOnly = True
        Me.R47P3.ReadOnly = True
        Me.R47P3.SelectOnEnter = True
        Me.R47P3.Size = New System.Drawing.Size(76, 18)
        Me.R47P3.TabIndex = 445
        Me.R47P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P3.TotalnoBlokirano = False
        Me.R47P3.UseFocusColor = True
        '
        'R47P38
        '
        Me.R47P38.AcceptsEnter = False
        Me.R47P38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P38.Blokirano = False
        Me.R47P38.BojaBlokirano = System.Drawing.Color.White
        Me.R47P38.BojaGreska = System.Drawing.Color.Red
        Me.R47P38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P38.BrojDecimala = 2
        Me.R47P38.FocusColor = System.Drawing.Color.Khaki
        Me.R47P38.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P38.Greska = False
        Me.R47P38.Location = New System.Drawing.Point(188, 144)
        Me.R47P38.MaxLength = 15
        Me.R47P38.Name = "R47P38"
        Me.R47P38.NumberOnly = True
        Me.R47P38.ReadOnly = True
        Me.R47P38.SelectOnEnter = True
        Me.R47P38.Size = New System.Drawing.Size(76, 18)
        Me.R47P38.TabIndex = 480
        Me.R47P38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P38.TotalnoBlokirano = False
        Me.R47P38.UseFocusColor = True
        '
        'R47P13
        '
        Me.R47P13.AcceptsEnter = False
        Me.R47P13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P13.Blokirano = False
        Me.R47P13.BojaBlokirano = System.Drawing.Color.White
        Me.R47P13.BojaGreska = System.Drawing.Color.Red
        Me.R47P13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P13.BrojDecimala = 2
        Me.R47P13.FocusColor = System.Drawing.Color.Khaki
        Me.R47P13.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P13.Greska = False
        Me.R47P13.Location = New System.Drawing.Point(188, 54)
        Me.R47P13.MaxLength = 15
        Me.R47P13.Name = "R47P13"
        Me.R47P13.NumberOnly = True
        Me.R47P13.ReadOnly = True
        Me.R47P13.SelectOnEnter = True
        Me.R47P13.Size = New System.Drawing.Size(76, 18)
        Me.R47P13.TabIndex = 455
        Me.R47P13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P13.TotalnoBlokirano = False
        Me.R47P13.UseFocusColor = True
        '
        'R47P23
        '
        Me.R47P23.AcceptsEnter = False
        Me.R47P23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P23.Blokirano = False
        Me.R47P23.BojaBlokirano = System.Drawing.Color.White
        Me.R47P23.BojaGreska = System.Drawing.Color.Red
        Me.R47P23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P23.BrojDecimala = 2
        Me.R47P23.FocusColor = System.Drawing.Color.Khaki
        Me.R47P23.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P23.Greska = False
        Me.R47P23.Location = New System.Drawing.Point(188, 90)
        Me.R47P23.MaxLength = 15
        Me.R47P23.Name = "R47P23"
        Me.R47P23.NumberOnly = True
        Me.R47P23.ReadOnly = True
        Me.R47P23.SelectOnEnter = True
        Me.R47P23.Size = New System.Drawing.Size(76, 18)
        Me.R47P23.TabIndex = 465
        Me.R47P23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P23.TotalnoBlokirano = False
        Me.R47P23.UseFocusColor = True
        '
        'R47P8
        '
        Me.R47P8.AcceptsEnter = False
        Me.R47P8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P8.Blokirano = False
        Me.R47P8.BojaBlokirano = System.Drawing.Color.White
        Me.R47P8.BojaGreska = System.Drawing.Color.Red
        Me.R47P8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P8.BrojDecimala = 2
        Me.R47P8.FocusColor = System.Drawing.Color.Khaki
        Me.R47P8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P8.Greska = False
        Me.R47P8.Location = New System.Drawing.Point(188, 36)
        Me.R47P8.MaxLength = 15
        Me.R47P8.Name = "R47P8"
        Me.R47P8.NumberOnly = True
        Me.R47P8.ReadOnly = True
        Me.R47P8.SelectOnEnter = True
        Me.R47P8.Size = New System.Drawing.Size(76, 18)
        Me.R47P8.TabIndex = 450
        Me.R47P8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P8.TotalnoBlokirano = False
        Me.R47P8.UseFocusColor = True
        '
        'R47P33
        '
        Me.R47P33.AcceptsEnter = False
        Me.R47P33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P33.Blokirano = False
        Me.R47P33.BojaBlokirano = System.Drawing.Color.White
        Me.R47P33.BojaGreska = System.Drawing.Color.Red
        Me.R47P33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P33.BrojDecimala = 2
        Me.R47P33.FocusColor = System.Drawing.Color.Khaki
        Me.R47P33.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P33.Greska = False
        Me.R47P33.Location = New System.Drawing.Point(188, 126)
        Me.R47P33.MaxLength = 15
        Me.R47P33.Name = "R47P33"
        Me.R47P33.NumberOnly = True
        Me.R47P33.ReadOnly = True
        Me.R47P33.SelectOnEnter = True
        Me.R47P33.Size = New System.Drawing.Size(76, 18)
        Me.R47P33.TabIndex = 475
        Me.R47P33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P33.TotalnoBlokirano = False
        Me.R47P33.UseFocusColor = True
        '
        'R47P28
        '
        Me.R47P28.AcceptsEnter = False
        Me.R47P28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P28.Blokirano = False
        Me.R47P28.BojaBlokirano = System.Drawing.Color.White
        Me.R47P28.BojaGreska = System.Drawing.Color.Red
        Me.R47P28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P28.BrojDecimala = 2
        Me.R47P28.FocusColor = System.Drawing.Color.Khaki
        Me.R47P28.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P28.Greska = False
        Me.R47P28.Location = New System.Drawing.Point(188, 108)
        Me.R47P28.MaxLength = 15
        Me.R47P28.Name = "R47P28"
        Me.R47P28.NumberOnly = True
        Me.R47P28.ReadOnly = True
        Me.R47P28.SelectOnEnter = True
        Me.R47P28.Size = New System.Drawing.Size(76, 18)
        Me.R47P28.TabIndex = 470
        Me.R47P28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P28.TotalnoBlokirano = False
        Me.R47P28.UseFocusColor = True
        '
        'R47P9
        '
        Me.R47P9.AcceptsEnter = False
        Me.R47P9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P9.Blokirano = False
        Me.R47P9.BojaBlokirano = System.Drawing.Color.White
        Me.R47P9.BojaGreska = System.Drawing.Color.Red
        Me.R47P9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P9.BrojDecimala = 2
        Me.R47P9.FocusColor = System.Drawing.Color.Khaki
        Me.R47P9.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P9.Greska = False
        Me.R47P9.Location = New System.Drawing.Point(266, 36)
        Me.R47P9.MaxLength = 15
        Me.R47P9.Name = "R47P9"
        Me.R47P9.NumberOnly = True
        Me.R47P9.ReadOnly = True
        Me.R47P9.SelectOnEnter = True
        Me.R47P9.Size = New System.Drawing.Size(126, 18)
        Me.R47P9.TabIndex = 451
        Me.R47P9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P9.TotalnoBlokirano = False
        Me.R47P9.UseFocusColor = True
        '
        'R47P34
        '
        Me.R47P34.AcceptsEnter = False
        Me.R47P34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P34.Blokirano = False
        Me.R47P34.BojaBlokirano = System.Drawing.Color.White
        Me.R47P34.BojaGreska = System.Drawing.Color.Red
        Me.R47P34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P34.BrojDecimala = 2
        Me.R47P34.FocusColor = System.Drawing.Color.Khaki
        Me.R47P34.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P34.Greska = False
        Me.R47P34.Location = New System.Drawing.Point(266, 126)
        Me.R47P34.MaxLength = 15
        Me.R47P34.Name = "R47P34"
        Me.R47P34.NumberOnly = True
        Me.R47P34.ReadOnly = True
        Me.R47P34.SelectOnEnter = True
        Me.R47P34.Size = New System.Drawing.Size(126, 18)
        Me.R47P34.TabIndex = 476
        Me.R47P34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P34.TotalnoBlokirano = False
        Me.R47P34.UseFocusColor = True
        '
        'R47P29
        '
        Me.R47P29.AcceptsEnter = False
        Me.R47P29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P29.Blokirano = False
        Me.R47P29.BojaBlokirano = System.Drawing.Color.White
        Me.R47P29.BojaGreska = System.Drawing.Color.Red
        Me.R47P29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P29.BrojDecimala = 2
        Me.R47P29.FocusColor = System.Drawing.Color.Khaki
        Me.R47P29.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P29.Greska = False
        Me.R47P29.Location = New System.Drawing.Point(266, 108)
        Me.R47P29.MaxLength = 15
        Me.R47P29.Name = "R47P29"
        Me.R47P29.NumberOnly = True
        Me.R47P29.ReadOnly = True
        Me.R47P29.SelectOnEnter = True
        Me.R47P29.Size = New System.Drawing.Size(126, 18)
        Me.R47P29.TabIndex = 471
        Me.R47P29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P29.TotalnoBlokirano = False
        Me.R47P29.UseFocusColor = True
        '
        'R47P39
        '
        Me.R47P39.AcceptsEnter = False
        Me.R47P39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P39.Blokirano = False
        Me.R47P39.BojaBlokirano = System.Drawing.Color.White
        Me.R47P39.BojaGreska = System.Drawing.Color.Red
        Me.R47P39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P39.BrojDecimala = 2
        Me.R47P39.FocusColor = System.Drawing.Color.Khaki
        Me.R47P39.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P39.Greska = False
        Me.R47P39.Location = New System.Drawing.Point(266, 144)
        Me.R47P39.MaxLength = 15
        Me.R47P39.Name = "R47P39"
        Me.R47P39.NumberOnly = True
        Me.R47P39.ReadOnly = True
        Me.R47P39.SelectOnEnter = True
        Me.R47P39.Size = New System.Drawing.Size(126, 18)
        Me.R47P39.TabIndex = 481
        Me.R47P39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P39.TotalnoBlokirano = False
        Me.R47P39.UseFocusColor = True
        '
        'R47P14
        '
        Me.R47P14.AcceptsEnter = False
        Me.R47P14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P14.Blokirano = False
        Me.R47P14.BojaBlokirano = System.Drawing.Color.White
        Me.R47P14.BojaGreska = System.Drawing.Color.Red
        Me.R47P14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P14.BrojDecimala = 2
        Me.R47P14.FocusColor = System.Drawing.Color.Khaki
        Me.R47P14.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P14.Greska = False
        Me.R47P14.Location = New System.Drawing.Point(266, 54)
        Me.R47P14.MaxLength = 15
        Me.R47P14.Name = "R47P14"
        Me.R47P14.NumberOnly = True
        Me.R47P14.ReadOnly = True
        Me.R47P14.SelectOnEnter = True
        Me.R47P14.Size = New System.Drawing.Size(126, 18)
        Me.R47P14.TabIndex = 456
        Me.R47P14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P14.TotalnoBlokirano = False
        Me.R47P14.UseFocusColor = True
        '
        'R47P24
        '
        Me.R47P24.AcceptsEnter = False
        Me.R47P24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P24.Blokirano = False
        Me.R47P24.BojaBlokirano = System.Drawing.Color.White
        Me.R47P24.BojaGreska = System.Drawing.Color.Red
        Me.R47P24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P24.BrojDecimala = 2
        Me.R47P24.FocusColor = System.Drawing.Color.Khaki
        Me.R47P24.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P24.Greska = False
        Me.R47P24.Location = New System.Drawing.Point(266, 90)
        Me.R47P24.MaxLength = 15
        Me.R47P24.Name = "R47P24"
        Me.R47P24.NumberOnly = True
        Me.R47P24.ReadOnly = True
        Me.R47P24.SelectOnEnter = True
        Me.R47P24.Size = New System.Drawing.Size(126, 18)
        Me.R47P24.TabIndex = 466
        Me.R47P24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P24.TotalnoBlokirano = False
        Me.R47P24.UseFocusColor = True
        '
        'R47P19
        '
        Me.R47P19.AcceptsEnter = False
        Me.R47P19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P19.Blokirano = False
        Me.R47P19.BojaBlokirano = System.Drawing.Color.White
        Me.R47P19.BojaGreska = System.Drawing.Color.Red
        Me.R47P19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P19.BrojDecimala = 2
        Me.R47P19.FocusColor = System.Drawing.Color.Khaki
        Me.R47P19.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P19.Greska = False
        Me.R47P19.Location = New System.Drawing.Point(266, 72)
        Me.R47P19.MaxLength = 15
        Me.R47P19.Name = "R47P19"
        Me.R47P19.NumberOnly = True
        Me.R47P19.ReadOnly = True
        Me.R47P19.SelectOnEnter = True
        Me.R47P19.Size = New System.Drawing.Size(126, 18)
        Me.R47P19.TabIndex = 461
        Me.R47P19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P19.TotalnoBlokirano = False
        Me.R47P19.UseFocusColor = True
        '
        'R47P4
        '
        Me.R47P4.AcceptsEnter = False
        Me.R47P4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P4.Blokirano = False
        Me.R47P4.BojaBlokirano = System.Drawing.Color.White
        Me.R47P4.BojaGreska = System.Drawing.Color.Red
        Me.R47P4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P4.BrojDecimala = 2
        Me.R47P4.FocusColor = System.Drawing.Color.Khaki
        Me.R47P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P4.Greska = False
        Me.R47P4.Location = New System.Drawing.Point(266, 18)
        Me.R47P4.MaxLength = 15
        Me.R47P4.Name = "R47P4"
        Me.R47P4.NumberOnly = True
        Me.R47P4.ReadOnly = True
        Me.R47P4.SelectOnEnter = True
        Me.R47P4.Size = New System.Drawing.Size(126, 18)
        Me.R47P4.TabIndex = 446
        Me.R47P4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P4.TotalnoBlokirano = False
        Me.R47P4.UseFocusColor = True
        '
        'R47P44
        '
        Me.R47P44.AcceptsEnter = False
        Me.R47P44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P44.Blokirano = False
        Me.R47P44.BojaBlokirano = System.Drawing.Color.White
        Me.R47P44.BojaGreska = System.Drawing.Color.Red
        Me.R47P44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P44.BrojDecimala = 2
        Me.R47P44.FocusColor = System.Drawing.Color.Khaki
        Me.R47P44.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P44.Greska = False
        Me.R47P44.Location = New System.Drawing.Point(266, 162)
        Me.R47P44.MaxLength = 15
        Me.R47P44.Name = "R47P44"
        Me.R47P44.NumberOnly = True
        Me.R47P44.ReadOnly = True
        Me.R47P44.SelectOnEnter = True
        Me.R47P44.Size = New System.Drawing.Size(126, 18)
        Me.R47P44.TabIndex = 486
        Me.R47P44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P44.TotalnoBlokirano = False
        Me.R47P44.UseFocusColor = True
        '
        'R47P1
        '
        Me.R47P1.AcceptsEnter = False
        Me.R47P1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P1.Blokirano = False
        Me.R47P1.BojaBlokirano = System.Drawing.Color.White
        Me.R47P1.BojaGreska = System.Drawing.Color.Red
        Me.R47P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P1.BrojDecimala = 0
        Me.R47P1.FocusColor = System.Drawing.Color.Khaki
        Me.R47P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P1.Greska = False
        Me.R47P1.Location = New System.Drawing.Point(4, 18)
        Me.R47P1.MaxLength = 2
        Me.R47P1.Name = "R47P1"
        Me.R47P1.NumberOnly = False
        Me.R47P1.ReadOnly = True
        Me.R47P1.SelectOnEnter = True
        Me.R47P1.Size = New System.Drawing.Size(42, 18)
        Me.R47P1.TabIndex = 443
        Me.R47P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P1.TotalnoBlokirano = False
        Me.R47P1.UseFocusColor = True
        '
        'R47P6
        '
        Me.R47P6.AcceptsEnter = False
        Me.R47P6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P6.Blokirano = False
        Me.R47P6.BojaBlokirano = System.Drawing.Color.White
        Me.R47P6.BojaGreska = System.Drawing.Color.Red
        Me.R47P6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P6.BrojDecimala = 0
        Me.R47P6.FocusColor = System.Drawing.Color.Khaki
        Me.R47P6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P6.Greska = False
        Me.R47P6.Location = New System.Drawing.Point(4, 36)
        Me.R47P6.MaxLength = 2
        Me.R47P6.Name = "R47P6"
        Me.R47P6.NumberOnly = False
        Me.R47P6.ReadOnly = True
        Me.R47P6.SelectOnEnter = True
        Me.R47P6.Size = New System.Drawing.Size(42, 18)
        Me.R47P6.TabIndex = 448
        Me.R47P6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P6.TotalnoBlokirano = False
        Me.R47P6.UseFocusColor = True
        '
        'R47P11
        '
        Me.R47P11.AcceptsEnter = False
        Me.R47P11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P11.Blokirano = False
        Me.R47P11.BojaBlokirano = System.Drawing.Color.White
        Me.R47P11.BojaGreska = System.Drawing.Color.Red
        Me.R47P11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P11.BrojDecimala = 0
        Me.R47P11.FocusColor = System.Drawing.Color.Khaki
        Me.R47P11.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P11.Greska = False
        Me.R47P11.Location = New System.Drawing.Point(4, 54)
        Me.R47P11.MaxLength = 2
        Me.R47P11.Name = "R47P11"
        Me.R47P11.NumberOnly = False
        Me.R47P11.ReadOnly = True
        Me.R47P11.SelectOnEnter = True
        Me.R47P11.Size = New System.Drawing.Size(42, 18)
        Me.R47P11.TabIndex = 453
        Me.R47P11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P11.TotalnoBlokirano = False
        Me.R47P11.UseFocusColor = True
        '
        'R47P16
        '
        Me.R47P16.AcceptsEnter = False
        Me.R47P16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P16.Blokirano = False
        Me.R47P16.BojaBlokirano = System.Drawing.Color.White
        Me.R47P16.BojaGreska = System.Drawing.Color.Red
        Me.R47P16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P16.BrojDecimala = 0
        Me.R47P16.FocusColor = System.Drawing.Color.Khaki
        Me.R47P16.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P16.Greska = False
        Me.R47P16.Location = New System.Drawing.Point(4, 72)
        Me.R47P16.MaxLength = 2
        Me.R47P16.Name = "R47P16"
        Me.R47P16.NumberOnly = False
        Me.R47P16.ReadOnly = True
        Me.R47P16.SelectOnEnter = True
        Me.R47P16.Size = New System.Drawing.Size(42, 18)
        Me.R47P16.TabIndex = 458
        Me.R47P16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P16.TotalnoBlokirano = False
        Me.R47P16.UseFocusColor = True
        '
        'R47P21
        '
        Me.R47P21.AcceptsEnter = False
        Me.R47P21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P21.Blokirano = False
        Me.R47P21.BojaBlokirano = System.Drawing.Color.White
        Me.R47P21.BojaGreska = System.Drawing.Color.Red
        Me.R47P21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P21.BrojDecimala = 0
        Me.R47P21.FocusColor = System.Drawing.Color.Khaki
        Me.R47P21.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P21.Greska = False
        Me.R47P21.Location = New System.Drawing.Point(4, 90)
        Me.R47P21.MaxLength = 2
        Me.R47P21.Name = "R47P21"
        Me.R47P21.NumberOnly = False
        Me.R47P21.ReadOnly = True
        Me.R47P21.SelectOnEnter = True
        Me.R47P21.Size = New System.Drawing.Size(42, 18)
        Me.R47P21.TabIndex = 463
        Me.R47P21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P21.TotalnoBlokirano = False
        Me.R47P21.UseFocusColor = True
        '
        'R47P26
        '
        Me.R47P26.AcceptsEnter = False
        Me.R47P26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P26.Blokirano = False
        Me.R47P26.BojaBlokirano = System.Drawing.Color.White
        Me.R47P26.BojaGreska = System.Drawing.Color.Red
        Me.R47P26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P26.BrojDecimala = 0
        Me.R47P26.FocusColor = System.Drawing.Color.Khaki
        Me.R47P26.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P26.Greska = False
        Me.R47P26.Location = New System.Drawing.Point(4, 108)
        Me.R47P26.MaxLength = 2
        Me.R47P26.Name = "R47P26"
        Me.R47P26.NumberOnly = False
        Me.R47P26.ReadOnly = True
        Me.R47P26.SelectOnEnter = True
        Me.R47P26.Size = New System.Drawing.Size(42, 18)
        Me.R47P26.TabIndex = 468
        Me.R47P26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P26.TotalnoBlokirano = False
        Me.R47P26.UseFocusColor = True
        '
        'R47P31
        '
        Me.R47P31.AcceptsEnter = False
        Me.R47P31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P31.Blokirano = False
        Me.R47P31.BojaBlokirano = System.Drawing.Color.White
        Me.R47P31.BojaGreska = System.Drawing.Color.Red
        Me.R47P31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P31.BrojDecimala = 0
        Me.R47P31.FocusColor = System.Drawing.Color.Khaki
        Me.R47P31.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P31.Greska = False
        Me.R47P31.Location = New System.Drawing.Point(4, 126)
        Me.R47P31.MaxLength = 2
        Me.R47P31.Name = "R47P31"
        Me.R47P31.NumberOnly = False
        Me.R47P31.ReadOnly = True
        Me.R47P31.SelectOnEnter = True
        Me.R47P31.Size = New System.Drawing.Size(42, 18)
        Me.R47P31.TabIndex = 473
        Me.R47P31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P31.TotalnoBlokirano = False
        Me.R47P31.UseFocusColor = True
        '
        'R47P36
        '
        Me.R47P36.AcceptsEnter = False
        Me.R47P36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P36.Blokirano = False
        Me.R47P36.BojaBlokirano = System.Drawing.Color.White
        Me.R47P36.BojaGreska = System.Drawing.Color.Red
        Me.R47P36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P36.BrojDecimala = 0
        Me.R47P36.FocusColor = System.Drawing.Color.Khaki
        Me.R47P36.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P36.Greska = False
        Me.R47P36.Location = New System.Drawing.Point(4, 144)
        Me.R47P36.MaxLength = 2
        Me.R47P36.Name = "R47P36"
        Me.R47P36.NumberOnly = False
        Me.R47P36.ReadOnly = True
        Me.R47P36.SelectOnEnter = True
        Me.R47P36.Size = New System.Drawing.Size(42, 18)
        Me.R47P36.TabIndex = 478
        Me.R47P36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P36.TotalnoBlokirano = False
        Me.R47P36.UseFocusColor = True
        '
        'R47P41
        '
        Me.R47P41.AcceptsEnter = False
        Me.R47P41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P41.Blokirano = False
        Me.R47P41.BojaBlokirano = System.Drawing.Color.White
        Me.R47P41.BojaGreska = System.Drawing.Color.Red
        Me.R47P41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P41.BrojDecimala = 0
        Me.R47P41.FocusColor = System.Drawing.Color.Khaki
        Me.R47P41.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P41.Greska = False
        Me.R47P41.Location = New System.Drawing.Point(4, 162)
        Me.R47P41.MaxLength = 2
        Me.R47P41.Name = "R47P41"
        Me.R47P41.NumberOnly = False
        Me.R47P41.ReadOnly = True
        Me.R47P41.SelectOnEnter = True
        Me.R47P41.Size = New System.Drawing.Size(42, 18)
        Me.R47P41.TabIndex = 483
        Me.R47P41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P41.TotalnoBlokirano = False
        Me.R47P41.UseFocusColor = True
        '
        'R47P10
        '
        Me.R47P10.AcceptsEnter = False
        Me.R47P10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P10.Blokirano = False
        Me.R47P10.BojaBlokirano = System.Drawing.Color.White
        Me.R47P10.BojaGreska = System.Drawing.Color.Red
        Me.R47P10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P10.BrojDecimala = 0
        Me.R47P10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P10.FocusColor = System.Drawing.Color.Khaki
        Me.R47P10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P10.Greska = False
        Me.R47P10.Location = New System.Drawing.Point(396, 36)
        Me.R47P10.MaxLength = 1
        Me.R47P10.Name = "R47P10"
        Me.R47P10.NumberOnly = False
        Me.R47P10.ReadOnly = True
        Me.R47P10.SelectOnEnter = True
        Me.R47P10.Size = New System.Drawing.Size(24, 18)
        Me.R47P10.TabIndex = 452
        Me.R47P10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P10.TotalnoBlokirano = False
        Me.R47P10.UseFocusColor = True
        '
        'R47P35
        '
        Me.R47P35.AcceptsEnter = False
        Me.R47P35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P35.Blokirano = False
        Me.R47P35.BojaBlokirano = System.Drawing.Color.White
        Me.R47P35.BojaGreska = System.Drawing.Color.Red
        Me.R47P35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P35.BrojDecimala = 0
        Me.R47P35.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P35.FocusColor = System.Drawing.Color.Khaki
        Me.R47P35.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P35.Greska = False
        Me.R47P35.Location = New System.Drawing.Point(396, 126)
        Me.R47P35.MaxLength = 1
        Me.R47P35.Name = "R47P35"
        Me.R47P35.NumberOnly = False
        Me.R47P35.ReadOnly = True
        Me.R47P35.SelectOnEnter = True
        Me.R47P35.Size = New System.Drawing.Size(24, 18)
        Me.R47P35.TabIndex = 477
        Me.R47P35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P35.TotalnoBlokirano = False
        Me.R47P35.UseFocusColor = True
        '
        'R47P30
        '
        Me.R47P30.AcceptsEnter = False
        Me.R47P30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P30.Blokirano = False
        Me.R47P30.BojaBlokirano = System.Drawing.Color.White
        Me.R47P30.BojaGreska = System.Drawing.Color.Red
        Me.R47P30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P30.BrojDecimala = 0
        Me.R47P30.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P30.FocusColor = System.Drawing.Color.Khaki
        Me.R47P30.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P30.Greska = False
        Me.R47P30.Location = New System.Drawing.Point(396, 108)
        Me.R47P30.MaxLength = 1
        Me.R47P30.Name = "R47P30"
        Me.R47P30.NumberOnly = False
        Me.R47P30.ReadOnly = True
        Me.R47P30.SelectOnEnter = True
        Me.R47P30.Size = New System.Drawing.Size(24, 18)
        Me.R47P30.TabIndex = 472
        Me.R47P30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P30.TotalnoBlokirano = False
        Me.R47P30.UseFocusColor = True
        '
        'R47P40
        '
        Me.R47P40.AcceptsEnter = False
        Me.R47P40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P40.Blokirano = False
        Me.R47P40.BojaBlokirano = System.Drawing.Color.White
        Me.R47P40.BojaGreska = System.Drawing.Color.Red
        Me.R47P40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P40.BrojDecimala = 0
        Me.R47P40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P40.FocusColor = System.Drawing.Color.Khaki
        Me.R47P40.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P40.Greska = False
        Me.R47P40.Location = New System.Drawing.Point(396, 144)
        Me.R47P40.MaxLength = 1
        Me.R47P40.Name = "R47P40"
        Me.R47P40.NumberOnly = False
        Me.R47P40.ReadOnly = True
        Me.R47P40.SelectOnEnter = True
        Me.R47P40.Size = New System.Drawing.Size(24, 18)
        Me.R47P40.TabIndex = 482
        Me.R47P40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P40.TotalnoBlokirano = False
        Me.R47P40.UseFocusColor = True
        '
        'R47P15
        '
        Me.R47P15.AcceptsEnter = False
        Me.R47P15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P15.Blokirano = False
        Me.R47P15.BojaBlokirano = System.Drawing.Color.White
        Me.R47P15.BojaGreska = System.Drawing.Color.Red
        Me.R47P15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P15.BrojDecimala = 0
        Me.R47P15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P15.FocusColor = System.Drawing.Color.Khaki
        Me.R47P15.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P15.Greska = False
        Me.R47P15.Location = New System.Drawing.Point(396, 54)
        Me.R47P15.MaxLength = 1
        Me.R47P15.Name = "R47P15"
        Me.R47P15.NumberOnly = False
        Me.R47P15.ReadOnly = True
        Me.R47P15.SelectOnEnter = True
        Me.R47P15.Size = New System.Drawing.Size(24, 18)
        Me.R47P15.TabIndex = 457
        Me.R47P15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P15.TotalnoBlokirano = False
        Me.R47P15.UseFocusColor = True
        '
        'R47P25
        '
        Me.R47P25.AcceptsEnter = False
        Me.R47P25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P25.Blokirano = False
        Me.R47P25.BojaBlokirano = System.Drawing.Color.White
        Me.R47P25.BojaGreska = System.Drawing.Color.Red
        Me.R47P25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P25.BrojDecimala = 0
        Me.R47P25.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P25.FocusColor = System.Drawing.Color.Khaki
        Me.R47P25.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P25.Greska = False
        Me.R47P25.Location = New System.Drawing.Point(396, 90)
        Me.R47P25.MaxLength = 1
        Me.R47P25.Name = "R47P25"
        Me.R47P25.NumberOnly = False
        Me.R47P25.ReadOnly = True
        Me.R47P25.SelectOnEnter = True
        Me.R47P25.Size = New System.Drawing.Size(24, 18)
        Me.R47P25.TabIndex = 467
        Me.R47P25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P25.TotalnoBlokirano = False
        Me.R47P25.UseFocusColor = True
        '
        'R47P20
        '
        Me.R47P20.AcceptsEnter = False
        Me.R47P20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P20.Blokirano = False
        Me.R47P20.BojaBlokirano = System.Drawing.Color.White
        Me.R47P20.BojaGreska = System.Drawing.Color.Red
        Me.R47P20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P20.BrojDecimala = 0
        Me.R47P20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P20.FocusColor = System.Drawing.Color.Khaki
        Me.R47P20.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P20.Greska = False
        Me.R47P20.Location = New System.Drawing.Point(396, 72)
        Me.R47P20.MaxLength = 1
        Me.R47P20.Name = "R47P20"
        Me.R47P20.NumberOnly = False
        Me.R47P20.ReadOnly = True
        Me.R47P20.SelectOnEnter = True
        Me.R47P20.Size = New System.Drawing.Size(24, 18)
        Me.R47P20.TabIndex = 462
        Me.R47P20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P20.TotalnoBlokirano = False
        Me.R47P20.UseFocusColor = True
        '
        'R47P5
        '
        Me.R47P5.AcceptsEnter = False
        Me.R47P5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P5.Blokirano = False
        Me.R47P5.BojaBlokirano = System.Drawing.Color.White
        Me.R47P5.BojaGreska = System.Drawing.Color.Red
        Me.R47P5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P5.BrojDecimala = 0
        Me.R47P5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P5.FocusColor = System.Drawing.Color.Khaki
        Me.R47P5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P5.Greska = False
        Me.R47P5.Location = New System.Drawing.Point(396, 18)
        Me.R47P5.MaxLength = 1
        Me.R47P5.Name = "R47P5"
        Me.R47P5.NumberOnly = False
        Me.R47P5.ReadOnly = True
        Me.R47P5.SelectOnEnter = True
        Me.R47P5.Size = New System.Drawing.Size(24, 18)
        Me.R47P5.TabIndex = 447
        Me.R47P5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P5.TotalnoBlokirano = False
        Me.R47P5.UseFocusColor = True
        '
        'R47P45
        '
        Me.R47P45.AcceptsEnter = False
        Me.R47P45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P45.Blokirano = False
        Me.R47P45.BojaBlokirano = System.Drawing.Color.White
        Me.R47P45.BojaGreska = System.Drawing.Color.Red
        Me.R47P45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P45.BrojDecimala = 0
        Me.R47P45.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R47P45.FocusColor = System.Drawing.Color.Khaki
        Me.R47P45.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P45.Greska = False
        Me.R47P45.Location = New System.Drawing.Point(396, 162)
        Me.R47P45.MaxLength = 1
        Me.R47P45.Name = "R47P45"
        Me.R47P45.NumberOnly = False
        Me.R47P45.ReadOnly = True
        Me.R47P45.SelectOnEnter = True
        Me.R47P45.Size = New System.Drawing.Size(24, 18)
        Me.R47P45.TabIndex = 487
        Me.R47P45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R47P45.TotalnoBlokirano = False
        Me.R47P45.UseFocusColor = True
        '
        'Line57
        '
        Me.Line57.ForeColor = System.Drawing.Color.Teal
        Me.Line57.Horizontalna = False
        Me.Line57.Location = New System.Drawing.Point(394, 0)
        Me.Line57.Name = "Line57"
        Me.Line57.Sirina = 1
        Me.Line57.Size = New System.Drawing.Size(1, 180)
        Me.Line57.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line57.TabIndex = 491
        Me.Line57.TabStop = False
        Me.Line57.Text = "Line1"
        '
        'Line58
        '
        Me.Line58.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line58.ForeColor = System.Drawing.Color.Teal
        Me.Line58.Horizontalna = True
        Me.Line58.Location = New System.Drawing.Point(2, 180)
        Me.Line58.Name = "Line58"
        Me.Line58.Sirina = 1
        Me.Line58.Size = New System.Drawing.Size(418, 1)
        Me.Line58.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line58.TabIndex = 489
        Me.Line58.TabStop = False
        Me.Line58.Text = "Line1"
        '
        'Line59
        '
        Me.Line59.ForeColor = System.Drawing.Color.Teal
        Me.Line59.Horizontalna = False
        Me.Line59.Location = New System.Drawing.Point(264, 0)
        Me.Line59.Name = "Line59"
        Me.Line59.Sirina = 1
        Me.Line59.Size = New System.Drawing.Size(1, 180)
        Me.Line59.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line59.TabIndex = 490
        Me.Line59.TabStop = False
        Me.Line59.Text = "Line1"
        '
        'Line60
        '
        Me.Line60.ForeColor = System.Drawing.Color.Teal
        Me.Line60.Horizontalna = False
        Me.Line60.Location = New System.Drawing.Point(186, 0)
        Me.Line60.Name = "Line60"
        Me.Line60.Sirina = 1
        Me.Line60.Size = New System.Drawing.Size(1, 180)
        Me.Line60.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line60.TabIndex = 492
        Me.Line60.TabStop = False
        Me.Line60.Text = "Line1"
        '
        'Line61
        '
        Me.Line61.ForeColor = System.Drawing.Color.Teal
        Me.Line61.Horizontalna = False
        Me.Line61.Location = New System.Drawing.Point(46, 0)
        Me.Line61.Name = "Line61"
        Me.Line61.Sirina = 1
        Me.Line61.Size = New System.Drawing.Size(1, 180)
        Me.Line61.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line61.TabIndex = 493
        Me.Line61.TabStop = False
        Me.Line61.Text = "Line1"
        '
        'Line63
        '
        Me.Line63.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line63.ForeColor = System.Drawing.Color.Teal
        Me.Line63.Horizontalna = True
        Me.Line63.Location = New System.Drawing.Point(2, 16)
        Me.Line63.Name = "Line63"
        Me.Line63.Sirina = 1
        Me.Line63.Size = New System.Drawing.Size(418, 1)
        Me.Line63.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line63.TabIndex = 494
        Me.Line63.TabStop = False
        Me.Line63.Text = "Line1"
        '
        'R47P12
        '
        Me.R47P12.AcceptsEnter = False
        Me.R47P12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.R47P12.Blokirano = False
        Me.R47P12.BojaBlokirano = System.Drawing.Color.White
        Me.R47P12.BojaGreska = System.Drawing.Color.Red
        Me.R47P12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.R47P12.BrojDecimala = 2
        Me.R47P12.FocusColor = System.Drawing.Color.Khaki
        Me.R47P12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R47P12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R47P12.Greska = False
        Me.R47P12.Location = New System.Drawing.Point(48, 54)
        Me.R47P12.MaxLength = 15
        Me.R47P12.Name = "R47P12"
        Me.R47P12.NumberOnly = True
        Me.R47P12.ReadOnly = True
        Me.R47P12.SelectOnEnter = True
        Me.R47P12.Size = New System.Drawing.Size(138, 18)
        Me.R47P12.TabIndex = 454
        Me.R47P12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.R47P12.TotalnoBlokirano = False
        Me.R47P12.UseFocusColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(454, 194)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(146, 22)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Dop.jed. (R 41) po ZP:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'lblDJZP
        '
        Me.lblDJZP.BackColor = System.Drawing.Color.Transparent
        Me.lblDJZP.BorderColor = System.Drawing.Color.Transparent
        Me.lblDJZP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDJZP.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDJZP.Location = New System.Drawing.Point(602, 194)
        Me.lblDJZP.Name = "lblDJZP"
        Me.lblDJZP.Size = New System.Drawing.Size(104, 22)
        Me.lblDJZP.TabIndex = 0
        Me.lblDJZP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDJZP.Visible = False
        '
        'cboDJZP
        '
        Me.cboDJZP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDJZP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboDJZP.Location = New System.Drawing.Point(710, 194)
        Me.cboDJZP.Name = "cboDJZP"
        Me.cboDJZP.Size = New System.Drawing.Size(42, 22)
        Me.cboDJZP.TabIndex = 4
        Me.cboDJZP.Visible = False
        '
        'chkKorigovanaCena
        '
        Me.chkKorigovanaCena.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkKorigovanaCena.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkKorigovanaCena.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkKorigovanaCena.Location = New System.Drawing.Point(471, 379)
        Me.chkKorigovanaCena.Name = "chkKorigovanaCena"
        Me.chkKorigovanaCena.Size = New System.Drawing.Size(126, 16)
        Me.chkKorigovanaCena.TabIndex = 148
        Me.chkKorigovanaCena.Text = "Korigovana cena:"
        Me.chkKorigovanaCena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDeduktivniMetod
        '
        Me.chkDeduktivniMetod.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDeduktivniMetod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkDeduktivniMetod.ForeColor = System.Drawing.Color.MediumBlue
        Me.chkDeduktivniMetod.Location = New System.Drawing.Point(434, 222)
        Me.chkDeduktivniMetod.Name = "chkDeduktivniMetod"
        Me.chkDeduktivniMetod.Size = New System.Drawing.Size(317, 16)
        Me.chkDeduktivniMetod.TabIndex = 5
        Me.chkDeduktivniMetod.Text = "Primeni deduktivni metod (cigarete)"
        '
        'Line1
        '
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(433, 218)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(322, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 150
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(632, 329)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 22)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Povlastica:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblR36
        '
        Me.lblR36.BackColor = System.Drawing.Color.Transparent
        Me.lblR36.BorderColor = System.Drawing.Color.Transparent
        Me.lblR36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblR36.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblR36.Location = New System.Drawing.Point(699, 329)
        Me.lblR36.Name = "lblR36"
        Me.lblR36.Size = New System.Drawing.Size(51, 22)
        Me.lblR36.TabIndex = 0
        Me.lblR36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line15
        '
        Me.Line15.Horizontalna = True
        Me.Line15.Location = New System.Drawing.Point(432, 548)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(318, 1)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line15.TabIndex = 165
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line1"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(433, 523)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(167, 22)
        Me.Label9.TabIndex = 166
        Me.Label9.Text = "Statistička vrednost (R46):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(431, 244)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(268, 22)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "Uveaj statističku vrednost (R46) (%):"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmObracunDazbina
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(754, 591)
        Me.Controls.Add(Me.txtProcenatStatistickaVrednost)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtStatistickaVrednost)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Line15)
        Me.Controls.Add(Me.lblR36)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.tlbAdresar)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblDopunskaJedinica)
        Me.Controls.Add(Me.lblBrutoMasa)
        Me.Controls.Add(Me.lblTarifniBroj)
        Me.Controls.Add(Me.txtStopaCarine)
        Me.Controls.Add(Me.txtKorigovanaCena)
        Me.Controls.Add(Me.txtSifraAkciza)
        Me.Controls.Add(Me.lblNetoMasa)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.lblUkupnoNeto)
        Me.Controls.Add(Me.lblUkupnoBruto)
        Me.Controls.Add(Me.lblKurs)
        Me.Controls.Add(Me.lblUkupnaVrednost)
        Me.Controls.Add(Me.cboDopunskaJedinica)
        Me.Controls.Add(Me.lblDopunskaJedinicaUkupno)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lbl22)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblValuta)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.chkRasutiTeret)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblSIfraPorez)
        Me.Controls.Add(Me.lblJM)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblCenaRobe)
        Me.Controls.Add(Me.Line11)
        Me.Controls.Add(Me.Line12)
        Me.Controls.Add(Me.Line13)
        Me.Controls.Add(Me.Line14)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblDJZP)
        Me.Controls.Add(Me.cboDJZP)
        Me.Controls.Add(Me.chkKorigovanaCena)
        Me.Controls.Add(Me.chkDeduktivniMetod)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label8)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.MediumBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmObracunDazbina"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "OBRAČUN DAŽBINA (RUBRIKA 47)"
        Me.PanelEx1.ResumeLayout(False)
        Me.tlbAdresar.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
