Partial Class frmUgovor
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPIB As Logistic.Controls.TextBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents tlbGlavna As Logistic.Controls.ToolBarEx
    Friend WithEvents dtgCene As Logistic.Controls.DataGridEx
    Friend WithEvents dtgKamate As Logistic.Controls.DataGridEx
    Friend WithEvents dtgVrsteUsluga As Logistic.Controls.DataGridEx
    Friend WithEvents dtgOrgJed As Logistic.Controls.DataGridEx
    Friend WithEvents txtNazivKomintenta As Logistic.Controls.TextBoxEx
    Friend WithEvents txtAdresaKomintenta As Logistic.Controls.TextBoxEx
    Friend WithEvents txtSedisteKomintenta As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBrojUgovora As Logistic.Controls.TextBoxEx
    Friend WithEvents txtDelovodniBroj As Logistic.Controls.TextBoxEx
    Friend WithEvents txtRokUsluga As Logistic.Controls.TextBoxEx
    Friend WithEvents txtRokCarina As Logistic.Controls.TextBoxEx
    Friend WithEvents lalbel1 As System.Windows.Forms.Label
    Friend WithEvents txtIznosFinansiranja As Logistic.Controls.TextBoxEx
    Friend WithEvents txtRokFinansiranja As Logistic.Controls.TextBoxEx
    Friend WithEvents txtDeponovanoSredstvo As Logistic.Controls.TextBoxEx
    Friend WithEvents lblTipUgovora As System.Windows.Forms.Label
    Friend WithEvents btnPregledAneksa As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents lblNaSnaziDo As System.Windows.Forms.Label
    Friend WithEvents lblBrojDok As System.Windows.Forms.Label
    Friend WithEvents txtNacinPlacanja As Logistic.Controls.TextBoxEx
    Friend WithEvents txtDatumOD As Logistic.Controls.TextBoxEx
    Friend WithEvents txtDatumDO As Logistic.Controls.TextBoxEx

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPIB = New Logistic.Controls.TextBoxEx()
        Me.txtNazivKomintenta = New Logistic.Controls.TextBoxEx()
        Me.txtAdresaKomintenta = New Logistic.Controls.TextBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSedisteKomintenta = New Logistic.Controls.TextBoxEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblBrojDok = New System.Windows.Forms.Label()
        Me.txtBrojUgovora = New Logistic.Controls.TextBoxEx()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDelovodniBroj = New Logistic.Controls.TextBoxEx()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtRokUsluga = New Logistic.Controls.TextBoxEx()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtRokCarina = New Logistic.Controls.TextBoxEx()
        Me.Line5 = New Logistic.Controls.Line()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtgCene = New Logistic.Controls.DataGridEx()
        Me.dtgKamate = New Logistic.Controls.DataGridEx()
        Me.dtgVrsteUsluga = New Logistic.Controls.DataGridEx()
        Me.dtgOrgJed = New Logistic.Controls.DataGridEx()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Line7 = New Logistic.Controls.Line()
        Me.Line6 = New Logistic.Controls.Line()
        Me.lalbel1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtIznosFinansiranja = New Logistic.Controls.TextBoxEx()
        Me.txtRokFinansiranja = New Logistic.Controls.TextBoxEx()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Line8 = New Logistic.Controls.Line()
        Me.Line9 = New Logistic.Controls.Line()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtDeponovanoSredstvo = New Logistic.Controls.TextBoxEx()
        Me.Line10 = New Logistic.Controls.Line()
        Me.tlbGlavna = New Logistic.Controls.ToolBarEx()
        Me.btnPregledAneksa = New Logistic.Controls.ToolbarButtonEx()
        Me.lblNaSnaziDo = New System.Windows.Forms.Label()
        Me.txtDatumOD = New Logistic.Controls.TextBoxEx()
        Me.txtDatumDO = New Logistic.Controls.TextBoxEx()
        Me.lblTipUgovora = New System.Windows.Forms.Label()
        Me.txtNacinPlacanja = New Logistic.Controls.TextBoxEx()
        CType(Me.dtgCene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgKamate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgVrsteUsluga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgOrgJed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlbGlavna.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 196)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(337, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 0
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 82)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(668, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line2.TabIndex = 0
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(3, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "P A R T N E R"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = False
        Me.Line3.Location = New System.Drawing.Point(341, 85)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(1, 437)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 2
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line3"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(6, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 22)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "PIB/JMBG:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(6, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 22)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Naziv:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(6, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 22)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Adresa:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.txtPIB.Location = New System.Drawing.Point(94, 86)
        Me.txtPIB.Name = "txtPIB"
        Me.txtPIB.NumberOnly = False
        Me.txtPIB.ReadOnly = True
        Me.txtPIB.SelectOnEnter = False
        Me.txtPIB.Size = New System.Drawing.Size(136, 22)
        Me.txtPIB.TabIndex = 4
        Me.txtPIB.Text = ""
        Me.txtPIB.TotalnoBlokirano = False
        Me.txtPIB.UseFocusColor = True
        '
        'txtNazivKomintenta
        '
        Me.txtNazivKomintenta.AcceptsEnter = False
        Me.txtNazivKomintenta.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivKomintenta.Blokirano = False
        Me.txtNazivKomintenta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivKomintenta.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivKomintenta.BrojDecimala = 0
        Me.txtNazivKomintenta.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivKomintenta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivKomintenta.Greska = False
        Me.txtNazivKomintenta.Location = New System.Drawing.Point(94, 109)
        Me.txtNazivKomintenta.Name = "txtNazivKomintenta"
        Me.txtNazivKomintenta.NumberOnly = False
        Me.txtNazivKomintenta.ReadOnly = True
        Me.txtNazivKomintenta.SelectOnEnter = True
        Me.txtNazivKomintenta.Size = New System.Drawing.Size(244, 22)
        Me.txtNazivKomintenta.TabIndex = 7
        Me.txtNazivKomintenta.Text = ""
        Me.txtNazivKomintenta.TotalnoBlokirano = False
        Me.txtNazivKomintenta.UseFocusColor = True
        '
        'txtAdresaKomintenta
        '
        Me.txtAdresaKomintenta.AcceptsEnter = False
        Me.txtAdresaKomintenta.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdresaKomintenta.Blokirano = False
        Me.txtAdresaKomintenta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtAdresaKomintenta.BojaGreska = System.Drawing.Color.Red
        Me.txtAdresaKomintenta.BrojDecimala = 0
        Me.txtAdresaKomintenta.FocusColor = System.Drawing.Color.Khaki
        Me.txtAdresaKomintenta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdresaKomintenta.Greska = False
        Me.txtAdresaKomintenta.Location = New System.Drawing.Point(94, 132)
        Me.txtAdresaKomintenta.Name = "txtAdresaKomintenta"
        Me.txtAdresaKomintenta.NumberOnly = False
        Me.txtAdresaKomintenta.ReadOnly = True
        Me.txtAdresaKomintenta.SelectOnEnter = True
        Me.txtAdresaKomintenta.Size = New System.Drawing.Size(244, 22)
        Me.txtAdresaKomintenta.TabIndex = 8
        Me.txtAdresaKomintenta.Text = ""
        Me.txtAdresaKomintenta.TotalnoBlokirano = False
        Me.txtAdresaKomintenta.UseFocusColor = True
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(6, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 22)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Sedište:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSedisteKomintenta
        '
        Me.txtSedisteKomintenta.AcceptsEnter = False
        Me.txtSedisteKomintenta.BackColor = System.Drawing.SystemColors.Window
        Me.txtSedisteKomintenta.Blokirano = False
        Me.txtSedisteKomintenta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSedisteKomintenta.BojaGreska = System.Drawing.Color.Red
        Me.txtSedisteKomintenta.BrojDecimala = 0
        Me.txtSedisteKomintenta.FocusColor = System.Drawing.Color.Khaki
        Me.txtSedisteKomintenta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSedisteKomintenta.Greska = False
        Me.txtSedisteKomintenta.Location = New System.Drawing.Point(94, 155)
        Me.txtSedisteKomintenta.Name = "txtSedisteKomintenta"
        Me.txtSedisteKomintenta.NumberOnly = False
        Me.txtSedisteKomintenta.ReadOnly = True
        Me.txtSedisteKomintenta.SelectOnEnter = True
        Me.txtSedisteKomintenta.Size = New System.Drawing.Size(244, 22)
        Me.txtSedisteKomintenta.TabIndex = 9
        Me.txtSedisteKomintenta.Text = ""
        Me.txtSedisteKomintenta.TotalnoBlokirano = False
        Me.txtSedisteKomintenta.UseFocusColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(468, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 21)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "NA SNAZI OD:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBrojDok
        '
        Me.lblBrojDok.BackColor = System.Drawing.Color.Transparent
        Me.lblBrojDok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBrojDok.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblBrojDok.Location = New System.Drawing.Point(468, 60)
        Me.lblBrojDok.Name = "lblBrojDok"
        Me.lblBrojDok.Size = New System.Drawing.Size(111, 23)
        Me.lblBrojDok.TabIndex = 1
        Me.lblBrojDok.Text = "BROJ UGOVORA:"
        Me.lblBrojDok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrojUgovora
        '
        Me.txtBrojUgovora.AcceptsEnter = False
        Me.txtBrojUgovora.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojUgovora.Blokirano = False
        Me.txtBrojUgovora.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojUgovora.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojUgovora.BrojDecimala = 0
        Me.txtBrojUgovora.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojUgovora.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojUgovora.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojUgovora.Greska = False
        Me.txtBrojUgovora.Location = New System.Drawing.Point(578, 59)
        Me.txtBrojUgovora.Name = "txtBrojUgovora"
        Me.txtBrojUgovora.NumberOnly = False
        Me.txtBrojUgovora.ReadOnly = True
        Me.txtBrojUgovora.SelectOnEnter = True
        Me.txtBrojUgovora.Size = New System.Drawing.Size(91, 22)
        Me.txtBrojUgovora.TabIndex = 1
        Me.txtBrojUgovora.Text = ""
        Me.txtBrojUgovora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBrojUgovora.TotalnoBlokirano = False
        Me.txtBrojUgovora.UseFocusColor = True
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(432, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 22)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Delovodni broj:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDelovodniBroj
        '
        Me.txtDelovodniBroj.AcceptsEnter = False
        Me.txtDelovodniBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtDelovodniBroj.Blokirano = False
        Me.txtDelovodniBroj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtDelovodniBroj.BojaGreska = System.Drawing.Color.Red
        Me.txtDelovodniBroj.BrojDecimala = 0
        Me.txtDelovodniBroj.FocusColor = System.Drawing.Color.Khaki
        Me.txtDelovodniBroj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelovodniBroj.Greska = False
        Me.txtDelovodniBroj.Location = New System.Drawing.Point(520, 110)
        Me.txtDelovodniBroj.Name = "txtDelovodniBroj"
        Me.txtDelovodniBroj.NumberOnly = False
        Me.txtDelovodniBroj.ReadOnly = True
        Me.txtDelovodniBroj.SelectOnEnter = True
        Me.txtDelovodniBroj.Size = New System.Drawing.Size(150, 22)
        Me.txtDelovodniBroj.TabIndex = 13
        Me.txtDelovodniBroj.Text = ""
        Me.txtDelovodniBroj.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDelovodniBroj.TotalnoBlokirano = False
        Me.txtDelovodniBroj.UseFocusColor = True
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(418, 86)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 22)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Tip dokumenta:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label11.Location = New System.Drawing.Point(346, 320)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 22)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Rok plaćanja usluge:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRokUsluga
        '
        Me.txtRokUsluga.AcceptsEnter = False
        Me.txtRokUsluga.BackColor = System.Drawing.SystemColors.Window
        Me.txtRokUsluga.Blokirano = False
        Me.txtRokUsluga.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtRokUsluga.BojaGreska = System.Drawing.Color.Red
        Me.txtRokUsluga.BrojDecimala = 0
        Me.txtRokUsluga.FocusColor = System.Drawing.Color.Khaki
        Me.txtRokUsluga.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRokUsluga.Greska = False
        Me.txtRokUsluga.Location = New System.Drawing.Point(500, 320)
        Me.txtRokUsluga.MaxLength = 10
        Me.txtRokUsluga.Name = "txtRokUsluga"
        Me.txtRokUsluga.NumberOnly = True
        Me.txtRokUsluga.ReadOnly = True
        Me.txtRokUsluga.SelectOnEnter = True
        Me.txtRokUsluga.Size = New System.Drawing.Size(39, 22)
        Me.txtRokUsluga.TabIndex = 25
        Me.txtRokUsluga.Text = ""
        Me.txtRokUsluga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRokUsluga.TotalnoBlokirano = False
        Me.txtRokUsluga.UseFocusColor = True
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(346, 343)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 22)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Rok plaćanja carine:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRokCarina
        '
        Me.txtRokCarina.AcceptsEnter = False
        Me.txtRokCarina.BackColor = System.Drawing.SystemColors.Window
        Me.txtRokCarina.Blokirano = False
        Me.txtRokCarina.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtRokCarina.BojaGreska = System.Drawing.Color.Red
        Me.txtRokCarina.BrojDecimala = 0
        Me.txtRokCarina.FocusColor = System.Drawing.Color.Khaki
        Me.txtRokCarina.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRokCarina.Greska = False
        Me.txtRokCarina.Location = New System.Drawing.Point(500, 343)
        Me.txtRokCarina.MaxLength = 10
        Me.txtRokCarina.Name = "txtRokCarina"
        Me.txtRokCarina.NumberOnly = True
        Me.txtRokCarina.ReadOnly = True
        Me.txtRokCarina.SelectOnEnter = True
        Me.txtRokCarina.Size = New System.Drawing.Size(39, 22)
        Me.txtRokCarina.TabIndex = 27
        Me.txtRokCarina.Text = ""
        Me.txtRokCarina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRokCarina.TotalnoBlokirano = False
        Me.txtRokCarina.UseFocusColor = True
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(3, 412)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 1
        Me.Line5.Size = New System.Drawing.Size(336, 1)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line5.TabIndex = 0
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(344, 302)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "ROKOVI (BROJ DANA)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(344, 398)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(274, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "KAMATE (NA DNEVNOM NIVOU)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(3, 398)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 15)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "CENE USLUGA"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label16.Location = New System.Drawing.Point(3, 302)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 15)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "PLA?ANJE"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtgCene
        '
        Me.dtgCene.AllowNavigation = False
        Me.dtgCene.AllowSorting = False
        Me.dtgCene.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgCene.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgCene.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgCene.CaptionVisible = False
        Me.dtgCene.DataMember = ""
        Me.dtgCene.FlatMode = True
        Me.dtgCene.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgCene.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.dtgCene.HeaderBackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.dtgCene.HeaderForeColor = System.Drawing.Color.MidnightBlue
        Me.dtgCene.LinkColor = System.Drawing.Color.White
        Me.dtgCene.Location = New System.Drawing.Point(1, 413)
        Me.dtgCene.Name = "dtgCene"
        Me.dtgCene.ParentRowsVisible = False
        Me.dtgCene.PreferredRowHeight = 18
        Me.dtgCene.ReadOnly = True
        Me.dtgCene.RowHeadersVisible = False
        Me.dtgCene.RowHeaderWidth = 0
        Me.dtgCene.Size = New System.Drawing.Size(340, 111)
        Me.dtgCene.TabIndex = 40
        '
        'dtgKamate
        '
        Me.dtgKamate.AllowNavigation = False
        Me.dtgKamate.AllowSorting = False
        Me.dtgKamate.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgKamate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgKamate.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgKamate.CaptionVisible = False
        Me.dtgKamate.DataMember = ""
        Me.dtgKamate.FlatMode = True
        Me.dtgKamate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgKamate.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.dtgKamate.HeaderBackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.dtgKamate.HeaderForeColor = System.Drawing.Color.MidnightBlue
        Me.dtgKamate.LinkColor = System.Drawing.Color.White
        Me.dtgKamate.Location = New System.Drawing.Point(343, 413)
        Me.dtgKamate.Name = "dtgKamate"
        Me.dtgKamate.ParentRowsVisible = False
        Me.dtgKamate.PreferredRowHeight = 18
        Me.dtgKamate.ReadOnly = True
        Me.dtgKamate.RowHeadersVisible = False
        Me.dtgKamate.RowHeaderWidth = 0
        Me.dtgKamate.Size = New System.Drawing.Size(329, 111)
        Me.dtgKamate.TabIndex = 44
        '
        'dtgVrsteUsluga
        '
        Me.dtgVrsteUsluga.AllowNavigation = False
        Me.dtgVrsteUsluga.AllowSorting = False
        Me.dtgVrsteUsluga.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgVrsteUsluga.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgVrsteUsluga.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgVrsteUsluga.CaptionVisible = False
        Me.dtgVrsteUsluga.DataMember = ""
        Me.dtgVrsteUsluga.FlatMode = True
        Me.dtgVrsteUsluga.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgVrsteUsluga.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.dtgVrsteUsluga.HeaderBackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.dtgVrsteUsluga.HeaderForeColor = System.Drawing.Color.MidnightBlue
        Me.dtgVrsteUsluga.LinkColor = System.Drawing.Color.White
        Me.dtgVrsteUsluga.Location = New System.Drawing.Point(2, 197)
        Me.dtgVrsteUsluga.Name = "dtgVrsteUsluga"
        Me.dtgVrsteUsluga.ParentRowsVisible = False
        Me.dtgVrsteUsluga.PreferredRowHeight = 18
        Me.dtgVrsteUsluga.ReadOnly = True
        Me.dtgVrsteUsluga.RowHeadersVisible = False
        Me.dtgVrsteUsluga.RowHeaderWidth = 0
        Me.dtgVrsteUsluga.Size = New System.Drawing.Size(339, 102)
        Me.dtgVrsteUsluga.TabIndex = 15
        '
        'dtgOrgJed
        '
        Me.dtgOrgJed.AllowNavigation = False
        Me.dtgOrgJed.AllowSorting = False
        Me.dtgOrgJed.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgOrgJed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgOrgJed.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgOrgJed.CaptionVisible = False
        Me.dtgOrgJed.DataMember = ""
        Me.dtgOrgJed.FlatMode = True
        Me.dtgOrgJed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgOrgJed.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.dtgOrgJed.HeaderBackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.dtgOrgJed.HeaderForeColor = System.Drawing.Color.MidnightBlue
        Me.dtgOrgJed.LinkColor = System.Drawing.Color.White
        Me.dtgOrgJed.Location = New System.Drawing.Point(343, 197)
        Me.dtgOrgJed.Name = "dtgOrgJed"
        Me.dtgOrgJed.ParentRowsVisible = False
        Me.dtgOrgJed.PreferredRowHeight = 18
        Me.dtgOrgJed.ReadOnly = True
        Me.dtgOrgJed.RowHeadersVisible = False
        Me.dtgOrgJed.RowHeaderWidth = 0
        Me.dtgOrgJed.Size = New System.Drawing.Size(329, 102)
        Me.dtgOrgJed.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(344, 182)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(246, 15)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "NOSIOCI POSLA - ORG. JEDINICE"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label19.Location = New System.Drawing.Point(3, 182)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 15)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "VRSTE USLUGA"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line7
        '
        Me.Line7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line7.Horizontalna = True
        Me.Line7.Location = New System.Drawing.Point(345, 316)
        Me.Line7.Name = "Line7"
        Me.Line7.Sirina = 1
        Me.Line7.Size = New System.Drawing.Size(326, 1)
        Me.Line7.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line7.TabIndex = 0
        Me.Line7.TabStop = False
        Me.Line7.Text = "Line1"
        '
        'Line6
        '
        Me.Line6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line6.Horizontalna = True
        Me.Line6.Location = New System.Drawing.Point(0, 525)
        Me.Line6.Name = "Line6"
        Me.Line6.Sirina = 2
        Me.Line6.Size = New System.Drawing.Size(673, 2)
        Me.Line6.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line6.TabIndex = 9
        Me.Line6.TabStop = False
        Me.Line6.Text = "Line6"
        '
        'lalbel1
        '
        Me.lalbel1.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.lalbel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lalbel1.ForeColor = System.Drawing.Color.DarkBlue
        Me.lalbel1.Location = New System.Drawing.Point(0, 527)
        Me.lalbel1.Name = "lalbel1"
        Me.lalbel1.Size = New System.Drawing.Size(673, 21)
        Me.lalbel1.TabIndex = 8
        Me.lalbel1.Text = "(F7) Nova stavka    (F8) Obriši stavku    (F9) Potvrdi nosioca posla    (Esc) Izlaz"
        Me.lalbel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label20.Location = New System.Drawing.Point(346, 366)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(152, 22)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Iznos/Rok finans. (carine):"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIznosFinansiranja
        '
        Me.txtIznosFinansiranja.AcceptsEnter = False
        Me.txtIznosFinansiranja.BackColor = System.Drawing.SystemColors.Window
        Me.txtIznosFinansiranja.Blokirano = False
        Me.txtIznosFinansiranja.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtIznosFinansiranja.BojaGreska = System.Drawing.Color.Red
        Me.txtIznosFinansiranja.BrojDecimala = 2
        Me.txtIznosFinansiranja.FocusColor = System.Drawing.Color.Khaki
        Me.txtIznosFinansiranja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIznosFinansiranja.Greska = False
        Me.txtIznosFinansiranja.Location = New System.Drawing.Point(500, 366)
        Me.txtIznosFinansiranja.MaxLength = 18
        Me.txtIznosFinansiranja.Name = "txtIznosFinansiranja"
        Me.txtIznosFinansiranja.NumberOnly = True
        Me.txtIznosFinansiranja.ReadOnly = True
        Me.txtIznosFinansiranja.SelectOnEnter = True
        Me.txtIznosFinansiranja.Size = New System.Drawing.Size(129, 22)
        Me.txtIznosFinansiranja.TabIndex = 30
        Me.txtIznosFinansiranja.Text = ""
        Me.txtIznosFinansiranja.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIznosFinansiranja.TotalnoBlokirano = False
        Me.txtIznosFinansiranja.UseFocusColor = True
        '
        'txtRokFinansiranja
        '
        Me.txtRokFinansiranja.AcceptsEnter = False
        Me.txtRokFinansiranja.BackColor = System.Drawing.SystemColors.Window
        Me.txtRokFinansiranja.Blokirano = False
        Me.txtRokFinansiranja.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtRokFinansiranja.BojaGreska = System.Drawing.Color.Red
        Me.txtRokFinansiranja.BrojDecimala = 0
        Me.txtRokFinansiranja.FocusColor = System.Drawing.Color.Khaki
        Me.txtRokFinansiranja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRokFinansiranja.Greska = False
        Me.txtRokFinansiranja.Location = New System.Drawing.Point(630, 366)
        Me.txtRokFinansiranja.MaxLength = 10
        Me.txtRokFinansiranja.Name = "txtRokFinansiranja"
        Me.txtRokFinansiranja.NumberOnly = True
        Me.txtRokFinansiranja.ReadOnly = True
        Me.txtRokFinansiranja.SelectOnEnter = True
        Me.txtRokFinansiranja.Size = New System.Drawing.Size(40, 22)
        Me.txtRokFinansiranja.TabIndex = 33
        Me.txtRokFinansiranja.Text = ""
        Me.txtRokFinansiranja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRokFinansiranja.TotalnoBlokirano = False
        Me.txtRokFinansiranja.UseFocusColor = True
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(7, 320)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(201, 22)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Način plaćanja:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line8
        '
        Me.Line8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line8.Horizontalna = True
        Me.Line8.Location = New System.Drawing.Point(2, 316)
        Me.Line8.Name = "Line8"
        Me.Line8.Sirina = 1
        Me.Line8.Size = New System.Drawing.Size(336, 1)
        Me.Line8.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line8.TabIndex = 0
        Me.Line8.TabStop = False
        Me.Line8.Text = "Line1"
        '
        'Line9
        '
        Me.Line9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line9.Horizontalna = True
        Me.Line9.Location = New System.Drawing.Point(345, 412)
        Me.Line9.Name = "Line9"
        Me.Line9.Sirina = 1
        Me.Line9.Size = New System.Drawing.Size(326, 1)
        Me.Line9.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line9.TabIndex = 0
        Me.Line9.TabStop = False
        Me.Line9.Text = "Line1"
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label22.Location = New System.Drawing.Point(7, 343)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(201, 22)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Depon. sredstvo obezbeđ. plaćanja:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDeponovanoSredstvo
        '
        Me.txtDeponovanoSredstvo.AcceptsEnter = False
        Me.txtDeponovanoSredstvo.BackColor = System.Drawing.SystemColors.Window
        Me.txtDeponovanoSredstvo.Blokirano = False
        Me.txtDeponovanoSredstvo.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtDeponovanoSredstvo.BojaGreska = System.Drawing.Color.Red
        Me.txtDeponovanoSredstvo.BrojDecimala = 0
        Me.txtDeponovanoSredstvo.FocusColor = System.Drawing.Color.Khaki
        Me.txtDeponovanoSredstvo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDeponovanoSredstvo.Greska = False
        Me.txtDeponovanoSredstvo.Location = New System.Drawing.Point(209, 343)
        Me.txtDeponovanoSredstvo.MaxLength = 1
        Me.txtDeponovanoSredstvo.Name = "txtDeponovanoSredstvo"
        Me.txtDeponovanoSredstvo.NumberOnly = True
        Me.txtDeponovanoSredstvo.ReadOnly = True
        Me.txtDeponovanoSredstvo.SelectOnEnter = True
        Me.txtDeponovanoSredstvo.Size = New System.Drawing.Size(34, 22)
        Me.txtDeponovanoSredstvo.TabIndex = 22
        Me.txtDeponovanoSredstvo.Text = ""
        Me.txtDeponovanoSredstvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDeponovanoSredstvo.TotalnoBlokirano = False
        Me.txtDeponovanoSredstvo.UseFocusColor = True
        '
        'Line10
        '
        Me.Line10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line10.Horizontalna = True
        Me.Line10.Location = New System.Drawing.Point(344, 196)
        Me.Line10.Name = "Line10"
        Me.Line10.Sirina = 1
        Me.Line10.Size = New System.Drawing.Size(326, 1)
        Me.Line10.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line10.TabIndex = 0
        Me.Line10.TabStop = False
        Me.Line10.Text = "Line1"
        '
        'tlbGlavna
        '
        Me.tlbGlavna.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbGlavna.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.tlbGlavna.Buttons.Add(Me.btnPregledAneksa)
        Me.tlbGlavna.ButtonSize = New System.Drawing.Size(56, 56)
        Me.tlbGlavna.Controls.Add(Me.Label6)
        Me.tlbGlavna.Controls.Add(Me.lblNaSnaziDo)
        Me.tlbGlavna.Controls.Add(Me.txtDatumOD)
        Me.tlbGlavna.Controls.Add(Me.txtDatumDO)
        Me.tlbGlavna.Controls.Add(Me.btnPregledAneksa)
        Me.tlbGlavna.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbGlavna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tlbGlavna.Image = Nothing
        Me.tlbGlavna.LineColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbGlavna.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbGlavna.Location = New System.Drawing.Point(0, 0)
        Me.tlbGlavna.Name = "tlbGlavna"
        Me.tlbGlavna.Size = New System.Drawing.Size(673, 58)
        Me.tlbGlavna.TabIndex = 11
        '
        'btnPregledAneksa
        '
        Me.btnPregledAneksa.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.btnPregledAneksa.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.btnPregledAneksa.BorderColor = System.Drawing.Color.LightSlateGray
        Me.btnPregledAneksa.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me.btnPregledAneksa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPregledAneksa.DefaulSize = New System.Drawing.Size(56, 56)
        Me.btnPregledAneksa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPregledAneksa.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnPregledAneksa.ForeColor2 = System.Drawing.Color.White
        Me.btnPregledAneksa.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.btnPregledAneksa.Icon = Nothing
        Me.btnPregledAneksa.IconSize = New System.Drawing.Size(38, 38)
        Me.btnPregledAneksa.Image = Nothing
        Me.btnPregledAneksa.Location = New System.Drawing.Point(0, 0)
        Me.btnPregledAneksa.Name = "btnPregledAneksa"
        Me.btnPregledAneksa.Pushed = False
        Me.btnPregledAneksa.Size = New System.Drawing.Size(56, 56)
        Me.btnPregledAneksa.Style = Logistic.Controls.ButtonStyle.Normal
        Me.btnPregledAneksa.TabIndex = 1
        Me.btnPregledAneksa.TabStop = False
        Me.btnPregledAneksa.Text = "Aneksi"
        Me.btnPregledAneksa.Visible = False
        '
        'lblNaSnaziDo
        '
        Me.lblNaSnaziDo.BackColor = System.Drawing.Color.Transparent
        Me.lblNaSnaziDo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaSnaziDo.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblNaSnaziDo.Location = New System.Drawing.Point(468, 30)
        Me.lblNaSnaziDo.Name = "lblNaSnaziDo"
        Me.lblNaSnaziDo.Size = New System.Drawing.Size(111, 21)
        Me.lblNaSnaziDo.TabIndex = 3
        Me.lblNaSnaziDo.Text = "NA SNAZI DO:"
        Me.lblNaSnaziDo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDatumOD
        '
        Me.txtDatumOD.AcceptsEnter = False
        Me.txtDatumOD.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatumOD.Blokirano = False
        Me.txtDatumOD.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtDatumOD.BojaGreska = System.Drawing.Color.Red
        Me.txtDatumOD.BrojDecimala = 0
        Me.txtDatumOD.FocusColor = System.Drawing.Color.Khaki
        Me.txtDatumOD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatumOD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDatumOD.Greska = False
        Me.txtDatumOD.Location = New System.Drawing.Point(578, 4)
        Me.txtDatumOD.Name = "txtDatumOD"
        Me.txtDatumOD.NumberOnly = False
        Me.txtDatumOD.ReadOnly = True
        Me.txtDatumOD.SelectOnEnter = True
        Me.txtDatumOD.Size = New System.Drawing.Size(91, 22)
        Me.txtDatumOD.TabIndex = 1
        Me.txtDatumOD.Text = ""
        Me.txtDatumOD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDatumOD.TotalnoBlokirano = False
        Me.txtDatumOD.UseFocusColor = True
        '
        'txtDatumDO
        '
        Me.txtDatumDO.AcceptsEnter = False
        Me.txtDatumDO.BackColor = System.Drawing.SystemColors.Window
        Me.txtDatumDO.Blokirano = False
        Me.txtDatumDO.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtDatumDO.BojaGreska = System.Drawing.Color.Red
        Me.txtDatumDO.BrojDecimala = 0
        Me.txtDatumDO.FocusColor = System.Drawing.Color.Khaki
        Me.txtDatumDO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatumDO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDatumDO.Greska = False
        Me.txtDatumDO.Location = New System.Drawing.Point(578, 28)
        Me.txtDatumDO.Name = "txtDatumDO"
        Me.txtDatumDO.NumberOnly = False
        Me.txtDatumDO.ReadOnly = True
        Me.txtDatumDO.SelectOnEnter = True
        Me.txtDatumDO.Size = New System.Drawing.Size(91, 22)
        Me.txtDatumDO.TabIndex = 1
        Me.txtDatumDO.Text = ""
        Me.txtDatumDO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDatumDO.TotalnoBlokirano = False
        Me.txtDatumDO.UseFocusColor = True
        '
        'lblTipUgovora
        '
        Me.lblTipUgovora.BackColor = System.Drawing.Color.FromArgb(200, 210, 240)
        Me.lblTipUgovora.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTipUgovora.ForeColor = System.Drawing.Color.DarkRed
        Me.lblTipUgovora.Location = New System.Drawing.Point(520, 86)
        Me.lblTipUgovora.Name = "lblTipUgovora"
        Me.lblTipUgovora.Size = New System.Drawing.Size(150, 22)
        Me.lblTipUgovora.TabIndex = 3
        Me.lblTipUgovora.Text = "UGOVOR"
        Me.lblTipUgovora.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNacinPlacanja
        '
        Me.txtNacinPlacanja.AcceptsEnter = False
        Me.txtNacinPlacanja.BackColor = System.Drawing.SystemColors.Window
        Me.txtNacinPlacanja.Blokirano = False
        Me.txtNacinPlacanja.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNacinPlacanja.BojaGreska = System.Drawing.Color.Red
        Me.txtNacinPlacanja.BrojDecimala = 0
        Me.txtNacinPlacanja.FocusColor = System.Drawing.Color.Khaki
        Me.txtNacinPlacanja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNacinPlacanja.Greska = False
        Me.txtNacinPlacanja.Location = New System.Drawing.Point(209, 320)
        Me.txtNacinPlacanja.Name = "txtNacinPlacanja"
        Me.txtNacinPlacanja.NumberOnly = False
        Me.txtNacinPlacanja.ReadOnly = True
        Me.txtNacinPlacanja.SelectOnEnter = False
        Me.txtNacinPlacanja.Size = New System.Drawing.Size(128, 22)
        Me.txtNacinPlacanja.TabIndex = 4
        Me.txtNacinPlacanja.Text = ""
        Me.txtNacinPlacanja.TotalnoBlokirano = False
        Me.txtNacinPlacanja.UseFocusColor = True
        '
        'frmUgovor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.ClientSize = New System.Drawing.Size(673, 548)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.tlbGlavna)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.lalbel1)
        Me.Controls.Add(Me.txtPIB)
        Me.Controls.Add(Me.txtNazivKomintenta)
        Me.Controls.Add(Me.txtAdresaKomintenta)
        Me.Controls.Add(Me.txtSedisteKomintenta)
        Me.Controls.Add(Me.txtDelovodniBroj)
        Me.Controls.Add(Me.txtRokUsluga)
        Me.Controls.Add(Me.txtRokCarina)
        Me.Controls.Add(Me.dtgKamate)
        Me.Controls.Add(Me.dtgVrsteUsluga)
        Me.Controls.Add(Me.dtgOrgJed)
        Me.Controls.Add(Me.txtIznosFinansiranja)
        Me.Controls.Add(Me.txtRokFinansiranja)
        Me.Controls.Add(Me.txtDeponovanoSredstvo)
        Me.Controls.Add(Me.dtgCene)
        Me.Controls.Add(Me.txtBrojUgovora)
        Me.Controls.Add(Me.txtNacinPlacanja)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lblTipUgovora)
        Me.Controls.Add(Me.lblBrojDok)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmUgovor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UGOVOR"
        CType(Me.dtgCene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgKamate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgVrsteUsluga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgOrgJed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlbGlavna.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
