Partial Public Class frmNalogSS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNalogSS))
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(7, 20)
        Me.Label51.TabIndex = 231
        Me.Label51.Text = "/"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(255, 461)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(7, 20)
        Me.Label52.TabIndex = 231
        Me.Label52.Text = "/"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(304, 461)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(7, 20)
        Me.Label53.TabIndex = 231
        Me.Label53.Text = "/"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line26
        '
        Me.Line26.ForeColor = System.Drawing.Color.DimGray
        Me.Line26.Horizontalna = True
        Me.Line26.Location = New System.Drawing.Point(-2, 483)
        Me.Line26.Name = "Line26"
        Me.Line26.Sirina = 1
        Me.Line26.Size = New System.Drawing.Size(394, 1)
        Me.Line26.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line26.TabIndex = 229
        Me.Line26.TabStop = False
        Me.Line26.Text = "Line1"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.DimGray
        Me.Label54.Location = New System.Drawing.Point(0, 487)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(115, 20)
        Me.Label54.TabIndex = 231
        Me.Label54.Text = "Garancija:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrojGarancije
        '
        Me.txtBrojGarancije.AcceptsEnter = False
        Me.txtBrojGarancije.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojGarancije.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBrojGarancije.Blokirano = False
        Me.txtBrojGarancije.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtBrojGarancije.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojGarancije.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrojGarancije.BrojDecimala = 0
        Me.txtBrojGarancije.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojGarancije.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojGarancije.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojGarancije.Greska = False
        Me.txtBrojGarancije.Location = New System.Drawing.Point(285, 486)
        Me.txtBrojGarancije.MaxLength = 6
        Me.txtBrojGarancije.Name = "txtBrojGarancije"
        Me.txtBrojGarancije.NumberOnly = False
        Me.txtBrojGarancije.SelectOnEnter = True
        Me.txtBrojGarancije.Size = New System.Drawing.Size(43, 18)
        Me.txtBrojGarancije.TabIndex = 63
        Me.txtBrojGarancije.Tag = "(F4) Lista garancija"
        Me.txtBrojGarancije.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtBrojGarancije, "Broj garancije")
        Me.txtBrojGarancije.TotalnoBlokirano = False
        Me.txtBrojGarancije.UseFocusColor = True
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(217, 486)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(5, 20)
        Me.Label55.TabIndex = 231
        Me.Label55.Text = "/"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(134, 486)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(7, 20)
        Me.Label56.TabIndex = 231
        Me.Label56.Text = "/"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSifraGarancije
        '
        Me.txtSifraGarancije.AcceptsEnter = False
        Me.txtSifraGarancije.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSifraGarancije.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSifraGarancije.Blokirano = False
        Me.txtSifraGarancije.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtSifraGarancije.BojaGreska = System.Drawing.Color.Red
        Me.txtSifraGarancije.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSifraGarancije.BrojDecimala = 0
        Me.txtSifraGarancije.FocusColor = System.Drawing.Color.Khaki
        Me.txtSifraGarancije.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSifraGarancije.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSifraGarancije.Greska = False
        Me.txtSifraGarancije.Location = New System.Drawing.Point(116, 486)
        Me.txtSifraGarancije.MaxLength = 1
        Me.txtSifraGarancije.Name = "txtSifraGarancije"
        Me.txtSifraGarancije.NumberOnly = False
        Me.txtSifraGarancije.SelectOnEnter = True
        Me.txtSifraGarancije.Size = New System.Drawing.Size(18, 18)
        Me.txtSifraGarancije.TabIndex = 60
        Me.txtSifraGarancije.Tag = "(F2) Šifarnik    (F4) Lista garancija"
        Me.txtSifraGarancije.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtSifraGarancije, "Šifra vrste garancije")
        Me.txtSifraGarancije.TotalnoBlokirano = False
        Me.txtSifraGarancije.UseFocusColor = True
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(328, 486)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(7, 20)
        Me.Label57.TabIndex = 231
        Me.Label57.Text = "/"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPIBGarancija
        '
        Me.txtPIBGarancija.AcceptsEnter = False
        Me.txtPIBGarancija.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPIBGarancija.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPIBGarancija.Blokirano = False
        Me.txtPIBGarancija.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPIBGarancija.BojaGreska = System.Drawing.Color.Red
        Me.txtPIBGarancija.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPIBGarancija.BrojDecimala = 0
        Me.txtPIBGarancija.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPIBGarancija.FocusColor = System.Drawing.Color.Khaki
        Me.txtPIBGarancija.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPIBGarancija.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIBGarancija.Greska = False
        Me.txtPIBGarancija.Location = New System.Drawing.Point(143, 486)
        Me.txtPIBGarancija.MaxLength = 9
        Me.txtPIBGarancija.Name = "txtPIBGarancija"
        Me.txtPIBGarancija.NumberOnly = False
        Me.txtPIBGarancija.SelectOnEnter = True
        Me.txtPIBGarancija.Size = New System.Drawing.Size(73, 18)
        Me.txtPIBGarancija.TabIndex = 61
        Me.txtPIBGarancija.Tag = "(F4) Lista garancija"
        Me.txtPIBGarancija.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtPIBGarancija, "PIB podnosioca garancije")
        Me.txtPIBGarancija.TotalnoBlokirano = False
        Me.txtPIBGarancija.UseFocusColor = True
        '
        'txtGodinaGarancije
        '
        Me.txtGodinaGarancije.AcceptsEnter = False
        Me.txtGodinaGarancije.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGodinaGarancije.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGodinaGarancije.Blokirano = False
        Me.txtGodinaGarancije.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtGodinaGarancije.BojaGreska = System.Drawing.Color.Red
        Me.txtGodinaGarancije.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGodinaGarancije.BrojDecimala = 0
        Me.txtGodinaGarancije.FocusColor = System.Drawing.Color.Khaki
        Me.txtGodinaGarancije.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtGodinaGarancije.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGodinaGarancije.Greska = False
        Me.txtGodinaGarancije.Location = New System.Drawing.Point(336, 486)
        Me.txtGodinaGarancije.MaxLength = 4
        Me.txtGodinaGarancije.Name = "txtGodinaGarancije"
        Me.txtGodinaGarancije.NumberOnly = False
        Me.txtGodinaGarancije.SelectOnEnter = True
        Me.txtGodinaGarancije.Size = New System.Drawing.Size(56, 18)
        Me.txtGodinaGarancije.TabIndex = 64
        Me.txtGodinaGarancije.Tag = "(F4) Lista garancija"
        Me.txtGodinaGarancije.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtGodinaGarancije, "Godina garancije")
        Me.txtGodinaGarancije.TotalnoBlokirano = False
        Me.txtGodinaGarancije.UseFocusColor = True
        '
        'txtCIGarancija
        '
        Me.txtCIGarancija.AcceptsEnter = False
        Me.txtCIGarancija.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCIGarancija.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCIGarancija.Blokirano = False
        Me.txtCIGarancija.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtCIGarancija.BojaGreska = System.Drawing.Color.Red
        Me.txtCIGarancija.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCIGarancija.BrojDecimala = 0
        Me.txtCIGarancija.FocusColor = System.Drawing.Color.Khaki
        Me.txtCIGarancija.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCIGarancija.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCIGarancija.Greska = False
        Me.txtCIGarancija.Location = New System.Drawing.Point(224, 486)
        Me.txtCIGarancija.MaxLength = 5
        Me.txtCIGarancija.Name = "txtCIGarancija"
        Me.txtCIGarancija.NumberOnly = False
        Me.txtCIGarancija.SelectOnEnter = True
        Me.txtCIGarancija.Size = New System.Drawing.Size(52, 18)
        Me.txtCIGarancija.TabIndex = 62
        Me.txtCIGarancija.Tag = "(F2) Šifarnik    (F4) Lista garancija"
        Me.txtCIGarancija.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtCIGarancija, "Šifra carinskog organa koji je prihvatio garanciju")
        Me.txtCIGarancija.TotalnoBlokirano = False
        Me.txtCIGarancija.UseFocusColor = True
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(278, 486)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(7, 20)
        Me.Label58.TabIndex = 231
        Me.Label58.Text = "/"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrethIsprava5
        '
        Me.txtPrethIsprava5.AcceptsEnter = False
        Me.txtPrethIsprava5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrethIsprava5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrethIsprava5.Blokirano = False
        Me.txtPrethIsprava5.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrethIsprava5.BojaGreska = System.Drawing.Color.Red
        Me.txtPrethIsprava5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrethIsprava5.BrojDecimala = 0
        Me.txtPrethIsprava5.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrethIsprava5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrethIsprava5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrethIsprava5.Greska = False
        Me.txtPrethIsprava5.Location = New System.Drawing.Point(312, 461)
        Me.txtPrethIsprava5.MaxLength = 4
        Me.txtPrethIsprava5.Name = "txtPrethIsprava5"
        Me.txtPrethIsprava5.NumberOnly = False
        Me.txtPrethIsprava5.SelectOnEnter = True
        Me.txtPrethIsprava5.Size = New System.Drawing.Size(24, 18)
        Me.txtPrethIsprava5.TabIndex = 58
        Me.txtPrethIsprava5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtPrethIsprava5, "Redni broj naimenovanja iz prethodne isprave")
        Me.txtPrethIsprava5.TotalnoBlokirano = False
        Me.txtPrethIsprava5.UseFocusColor = True
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DimGray
        Me.Label44.Location = New System.Drawing.Point(390, 274)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(101, 20)
        Me.Label44.TabIndex = 231
        Me.Label44.Text = "Tarifna oznaka:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTarifnaOznaka
        '
        Me.txtTarifnaOznaka.AcceptsEnter = False
        Me.txtTarifnaOznaka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTarifnaOznaka.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTarifnaOznaka.Blokirano = False
        Me.txtTarifnaOznaka.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtTarifnaOznaka.BojaGreska = System.Drawing.Color.Red
        Me.txtTarifnaOznaka.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTarifnaOznaka.BrojDecimala = 0
        Me.txtTarifnaOznaka.FocusColor = System.Drawing.Color.Khaki
        Me.txtTarifnaOznaka.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtTarifnaOznaka.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifnaOznaka.Greska = False
        Me.txtTarifnaOznaka.Location = New System.Drawing.Point(493, 274)
        Me.txtTarifnaOznaka.MaxLength = 12
        Me.txtTarifnaOznaka.Name = "txtTarifnaOznaka"
        Me.txtTarifnaOznaka.NumberOnly = False
        Me.txtTarifnaOznaka.SelectOnEnter = True
        Me.txtTarifnaOznaka.Size = New System.Drawing.Size(268, 18)
        Me.txtTarifnaOznaka.TabIndex = 35
        Me.txtTarifnaOznaka.Tag = "(F4) Carinska tarifa    (F2) Šifarnik robe    (F6) Snimi u šifarnik robe"
        Me.txtTarifnaOznaka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtTarifnaOznaka, "Tarifna oznaka robe iz carinske tarife")
        Me.txtTarifnaOznaka.TotalnoBlokirano = False
        Me.txtTarifnaOznaka.UseFocusColor = True
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.DimGray
        Me.Label59.Location = New System.Drawing.Point(388, 386)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(101, 20)
        Me.Label59.TabIndex = 231
        Me.Label59.Text = "Namena uvoza:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNamenaUvoza
        '
        Me.txtNamenaUvoza.AcceptsEnter = False
        Me.txtNamenaUvoza.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNamenaUvoza.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNamenaUvoza.Blokirano = False
        Me.txtNamenaUvoza.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtNamenaUvoza.BojaGreska = System.Drawing.Color.Red
        Me.txtNamenaUvoza.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNamenaUvoza.BrojDecimala = 0
        Me.txtNamenaUvoza.FocusColor = System.Drawing.Color.Khaki
        Me.txtNamenaUvoza.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNamenaUvoza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNamenaUvoza.Greska = False
        Me.txtNamenaUvoza.Location = New System.Drawing.Point(490, 386)
        Me.txtNamenaUvoza.MaxLength = 12
        Me.txtNamenaUvoza.Name = "txtNamenaUvoza"
        Me.txtNamenaUvoza.NumberOnly = False
        Me.txtNamenaUvoza.SelectOnEnter = True
        Me.txtNamenaUvoza.Size = New System.Drawing.Size(27, 18)
        Me.txtNamenaUvoza.TabIndex = 41
        Me.txtNamenaUvoza.Tag = "(F2) Šifarnik"
        Me.txtNamenaUvoza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtNamenaUvoza, "Šifra namene uvoza")
        Me.txtNamenaUvoza.TotalnoBlokirano = False
        Me.txtNamenaUvoza.UseFocusColor = True
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.Location = New System.Drawing.Point(442, 413)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(140, 16)
        Me.Label25.TabIndex = 231
        Me.Label25.Text = "(Šifra / Mesto pariteta)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(396, 413)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 16)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "Paritet"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(440, 433)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(7, 20)
        Me.Label26.TabIndex = 231
        Me.Label26.Text = "/"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtParitet
        '
        Me.txtParitet.AcceptsEnter = False
        Me.txtParitet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtParitet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtParitet.Blokirano = False
        Me.txtParitet.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtParitet.BojaGreska = System.Drawing.Color.Red
        Me.txtParitet.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtParitet.BrojDecimala = 0
        Me.txtParitet.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtParitet.FocusColor = System.Drawing.Color.Khaki
        Me.txtParitet.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtParitet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParitet.Greska = False
        Me.txtParitet.Location = New System.Drawing.Point(396, 433)
        Me.txtParitet.MaxLength = 3
        Me.txtParitet.Name = "txtParitet"
        Me.txtParitet.NumberOnly = False
        Me.txtParitet.SelectOnEnter = True
        Me.txtParitet.Size = New System.Drawing.Size(44, 18)
        Me.txtParitet.TabIndex = 65
        Me.txtParitet.Tag = "(F2) Šifarnik"
        Me.txtParitet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtParitet.TotalnoBlokirano = False
        Me.txtParitet.UseFocusColor = True
        '
        'txtParitetMesto
        '
        Me.txtParitetMesto.AcceptsEnter = False
        Me.txtParitetMesto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtParitetMesto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtParitetMesto.Blokirano = False
        Me.txtParitetMesto.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtParitetMesto.BojaGreska = System.Drawing.Color.Red
        Me.txtParitetMesto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtParitetMesto.BrojDecimala = 0
        Me.txtParitetMesto.FocusColor = System.Drawing.Color.Khaki
        Me.txtParitetMesto.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtParitetMesto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParitetMesto.Greska = False
        Me.txtParitetMesto.Location = New System.Drawing.Point(448, 433)
        Me.txtParitetMesto.MaxLength = 100
        Me.txtParitetMesto.Name = "txtParitetMesto"
        Me.txtParitetMesto.NumberOnly = False
        Me.txtParitetMesto.SelectOnEnter = True
        Me.txtParitetMesto.Size = New System.Drawing.Size(312, 18)
        Me.txtParitetMesto.TabIndex = 66
        Me.txtParitetMesto.TotalnoBlokirano = False
        Me.txtParitetMesto.UseFocusColor = True
        '
        'Line17
        '
        Me.Line17.ForeColor = System.Drawing.Color.DimGray
        Me.Line17.Horizontalna = True
        Me.Line17.Location = New System.Drawing.Point(0, 563)
        Me.Line17.Name = "Line17"
        Me.Line17.Sirina = 2
        Me.Line17.Size = New System.Drawing.Size(764, 2)
        Me.Line17.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line17.TabIndex = 229
        Me.Line17.TabStop = False
        Me.Line17.Text = "Line1"
        '
        'Line31
        '
        Me.Line31.ForeColor = System.Drawing.Color.DimGray
        Me.Line31.Horizontalna = True
        Me.Line31.Location = New System.Drawing.Point(0, 581)
        Me.Line31.Name = "Line31"
        Me.Line31.Sirina = 1
        Me.Line31.Size = New System.Drawing.Size(764, 1)
        Me.Line31.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line31.TabIndex = 229
        Me.Line31.TabStop = False
        Me.Line31.Text = "Line1"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.DimGray
        Me.Label60.Location = New System.Drawing.Point(1, 563)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(551, 20)
        Me.Label60.TabIndex = 231
        Me.Label60.Text = "NAPOMENA:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line32
        '
        Me.Line32.ForeColor = System.Drawing.Color.DimGray
        Me.Line32.Horizontalna = True
        Me.Line32.Location = New System.Drawing.Point(393, 384)
        Me.Line32.Name = "Line32"
        Me.Line32.Sirina = 1
        Me.Line32.Size = New System.Drawing.Size(369, 1)
        Me.Line32.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line32.TabIndex = 229
        Me.Line32.TabStop = False
        Me.Line32.Text = "Line1"
        '
        'txtJedinicaMere
        '
        Me.txtJedinicaMere.AcceptsEnter = False
        Me.txtJedinicaMere.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJedinicaMere.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtJedinicaMere.Blokirano = False
        Me.txtJedinicaMere.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtJedinicaMere.BojaGreska = System.Drawing.Color.Red
        Me.txtJedinicaMere.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJedinicaMere.BrojDecimala = 0
        Me.txtJedinicaMere.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtJedinicaMere.FocusColor = System.Drawing.Color.Khaki
        Me.txtJedinicaMere.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtJedinicaMere.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJedinicaMere.Greska = False
        Me.txtJedinicaMere.Location = New System.Drawing.Point(566, 386)
        Me.txtJedinicaMere.MaxLength = 2
        Me.txtJedinicaMere.Name = "txtJedinicaMere"
        Me.txtJedinicaMere.NumberOnly = False
        Me.txtJedinicaMere.SelectOnEnter = True
        Me.txtJedinicaMere.Size = New System.Drawing.Size(27, 18)
        Me.txtJedinicaMere.TabIndex = 42
        Me.txtJedinicaMere.Tag = "(F2) Šifarnik"
        Me.txtJedinicaMere.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtJedinicaMere, "Jedinica mere za robu")
        Me.txtJedinicaMere.TotalnoBlokirano = False
        Me.txtJedinicaMere.UseFocusColor = True
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.DimGray
        Me.Label49.Location = New System.Drawing.Point(514, 386)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(52, 20)
        Me.Label49.TabIndex = 231
        Me.Label49.Text = "J.Mere:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.DimGray
        Me.Label61.Location = New System.Drawing.Point(592, 387)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(59, 20)
        Me.Label61.TabIndex = 231
        Me.Label61.Text = "Količina:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKolicina
        '
        Me.txtKolicina.AcceptsEnter = False
        Me.txtKolicina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKolicina.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtKolicina.Blokirano = False
        Me.txtKolicina.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtKolicina.BojaGreska = System.Drawing.Color.Red
        Me.txtKolicina.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKolicina.BrojDecimala = 2
        Me.txtKolicina.FocusColor = System.Drawing.Color.Khaki
        Me.txtKolicina.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKolicina.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKolicina.Greska = False
        Me.txtKolicina.Location = New System.Drawing.Point(649, 386)
        Me.txtKolicina.MaxLength = 18
        Me.txtKolicina.Name = "txtKolicina"
        Me.txtKolicina.NumberOnly = True
        Me.txtKolicina.SelectOnEnter = True
        Me.txtKolicina.Size = New System.Drawing.Size(111, 18)
        Me.txtKolicina.TabIndex = 43
        Me.txtKolicina.Tag = "(F3) Kalkulator"
        Me.txtKolicina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtKolicina, "Količina robe u jedinici mere")
        Me.txtKolicina.TotalnoBlokirano = False
        Me.txtKolicina.UseFocusColor = True
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(0, 341)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 20)
        Me.Label17.TabIndex = 231
        Me.Label17.Text = "PIB:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(0, 363)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 20)
        Me.Label19.TabIndex = 231
        Me.Label19.Text = "Naziv:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line15
        '
        Me.Line15.ForeColor = System.Drawing.Color.DimGray
        Me.Line15.Horizontalna = True
        Me.Line15.Location = New System.Drawing.Point(394, 272)
        Me.Line15.Name = "Line15"
        Me.Line15.Sirina = 1
        Me.Line15.Size = New System.Drawing.Size(369, 1)
        Me.Line15.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line15.TabIndex = 229
        Me.Line15.TabStop = False
        Me.Line15.Text = "Line1"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.Location = New System.Drawing.Point(391, 363)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(206, 20)
        Me.Label36.TabIndex = 231
        Me.Label36.Text = "Vrsta spoljnotrg. posla:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVrstaSTP
        '
        Me.txtVrstaSTP.AcceptsEnter = False
        Me.txtVrstaSTP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVrstaSTP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVrstaSTP.Blokirano = False
        Me.txtVrstaSTP.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtVrstaSTP.BojaGreska = System.Drawing.Color.Red
        Me.txtVrstaSTP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVrstaSTP.BrojDecimala = 0
        Me.txtVrstaSTP.FocusColor = System.Drawing.Color.Khaki
        Me.txtVrstaSTP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVrstaSTP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVrstaSTP.Greska = False
        Me.txtVrstaSTP.Location = New System.Drawing.Point(598, 362)
        Me.txtVrstaSTP.MaxLength = 12
        Me.txtVrstaSTP.Name = "txtVrstaSTP"
        Me.txtVrstaSTP.NumberOnly = False
        Me.txtVrstaSTP.SelectOnEnter = True
        Me.txtVrstaSTP.Size = New System.Drawing.Size(47, 18)
        Me.txtVrstaSTP.TabIndex = 40
        Me.txtVrstaSTP.Tag = "(F2) Šifarnik"
        Me.txtVrstaSTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtVrstaSTP, "Šifra vrste spoljnotrgovniskog posla")
        Me.txtVrstaSTP.TotalnoBlokirano = False
        Me.txtVrstaSTP.UseFocusColor = True
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.DimGray
        Me.Label62.Location = New System.Drawing.Point(0, 510)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(157, 16)
        Me.Label62.TabIndex = 231
        Me.Label62.Text = "Identifikacija skladišta"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSkladiste2
        '
        Me.txtSkladiste2.AcceptsEnter = False
        Me.txtSkladiste2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkladiste2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSkladiste2.Blokirano = False
        Me.txtSkladiste2.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtSkladiste2.BojaGreska = System.Drawing.Color.Red
        Me.txtSkladiste2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSkladiste2.BrojDecimala = 0
        Me.txtSkladiste2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSkladiste2.FocusColor = System.Drawing.Color.Khaki
        Me.txtSkladiste2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSkladiste2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSkladiste2.Greska = False
        Me.txtSkladiste2.Location = New System.Drawing.Point(62, 530)
        Me.txtSkladiste2.MaxLength = 15
        Me.txtSkladiste2.Name = "txtSkladiste2"
        Me.txtSkladiste2.NumberOnly = False
        Me.txtSkladiste2.SelectOnEnter = True
        Me.txtSkladiste2.Size = New System.Drawing.Size(73, 18)
        Me.txtSkladiste2.TabIndex = 73
        Me.txtSkladiste2.Tag = ""
        Me.txtSkladiste2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtSkladiste2, "Šifra skladišta ili slobodne zone")
        Me.txtSkladiste2.TotalnoBlokirano = False
        Me.txtSkladiste2.UseFocusColor = True
        '
        'txtSkladiste3
        '
        Me.txtSkladiste3.AcceptsEnter = False
        Me.txtSkladiste3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkladiste3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSkladiste3.Blokirano = False
        Me.txtSkladiste3.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtSkladiste3.BojaGreska = System.Drawing.Color.Red
        Me.txtSkladiste3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSkladiste3.BrojDecimala = 0
        Me.txtSkladiste3.FocusColor = System.Drawing.Color.Khaki
        Me.txtSkladiste3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSkladiste3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSkladiste3.Greska = False
        Me.txtSkladiste3.Location = New System.Drawing.Point(143, 530)
        Me.txtSkladiste3.MaxLength = 15
        Me.txtSkladiste3.Name = "txtSkladiste3"
        Me.txtSkladiste3.NumberOnly = False
        Me.txtSkladiste3.SelectOnEnter = True
        Me.txtSkladiste3.Size = New System.Drawing.Size(73, 18)
        Me.txtSkladiste3.TabIndex = 74
        Me.txtSkladiste3.Tag = ""
        Me.txtSkladiste3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtSkladiste3, "Broj iz evidencije držaoca")
        Me.txtSkladiste3.TotalnoBlokirano = False
        Me.txtSkladiste3.UseFocusColor = True
        '
        'txtSkladiste4
        '
        Me.txtSkladiste4.AcceptsEnter = False
        Me.txtSkladiste4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkladiste4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSkladiste4.Blokirano = False
        Me.txtSkladiste4.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtSkladiste4.BojaGreska = System.Drawing.Color.Red
        Me.txtSkladiste4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSkladiste4.BrojDecimala = 0
        Me.txtSkladiste4.FocusColor = System.Drawing.Color.Khaki
        Me.txtSkladiste4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSkladiste4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSkladiste4.Greska = False
        Me.txtSkladiste4.Location = New System.Drawing.Point(226, 530)
        Me.txtSkladiste4.MaxLength = 20
        Me.txtSkladiste4.Name = "txtSkladiste4"
        Me.txtSkladiste4.NumberOnly = False
        Me.txtSkladiste4.SelectOnEnter = True
        Me.txtSkladiste4.Size = New System.Drawing.Size(111, 18)
        Me.txtSkladiste4.TabIndex = 75
        Me.txtSkladiste4.Tag = "(F4) Datum"
        Me.txtSkladiste4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtSkladiste4, "Datum smeštaja robe")
        Me.txtSkladiste4.TotalnoBlokirano = False
        Me.txtSkladiste4.UseFocusColor = True
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(217, 530)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(7, 20)
        Me.Label63.TabIndex = 231
        Me.Label63.Text = "/"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(136, 530)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(5, 20)
        Me.Label64.TabIndex = 231
        Me.Label64.Text = "/"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(54, 530)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(7, 20)
        Me.Label65.TabIndex = 231
        Me.Label65.Text = "/"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSkladiste1
        '
        Me.txtSkladiste1.AcceptsEnter = False
        Me.txtSkladiste1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSkladiste1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSkladiste1.Blokirano = False
        Me.txtSkladiste1.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtSkladiste1.BojaGreska = System.Drawing.Color.Red
        Me.txtSkladiste1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSkladiste1.BrojDecimala = 0
        Me.txtSkladiste1.FocusColor = System.Drawing.Color.Khaki
        Me.txtSkladiste1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSkladiste1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSkladiste1.Greska = False
        Me.txtSkladiste1.Location = New System.Drawing.Point(3, 530)
        Me.txtSkladiste1.MaxLength = 5
        Me.txtSkladiste1.Name = "txtSkladiste1"
        Me.txtSkladiste1.NumberOnly = False
        Me.txtSkladiste1.SelectOnEnter = True
        Me.txtSkladiste1.Size = New System.Drawing.Size(50, 18)
        Me.txtSkladiste1.TabIndex = 72
        Me.txtSkladiste1.Tag = "(F2) Šifarnik"
        Me.txtSkladiste1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtSkladiste1, "Šifra carinske ispostave ili carinskog referata")
        Me.txtSkladiste1.TotalnoBlokirano = False
        Me.txtSkladiste1.UseFocusColor = True
        '
        'Line33
        '
        Me.Line33.ForeColor = System.Drawing.Color.DimGray
        Me.Line33.Horizontalna = True
        Me.Line33.Location = New System.Drawing.Point(-1, 551)
        Me.Line33.Name = "Line33"
        Me.Line33.Sirina = 1
        Me.Line33.Size = New System.Drawing.Size(394, 1)
        Me.Line33.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line33.TabIndex = 229
        Me.Line33.TabStop = False
        Me.Line33.Text = "Line1"
        '
        'cmdSpecifikacijaIsprava
        '
        Me.cmdSpecifikacijaIsprava.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacijaIsprava.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSpecifikacijaIsprava.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSpecifikacijaIsprava.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSpecifikacijaIsprava.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSpecifikacijaIsprava.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSpecifikacijaIsprava.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSpecifikacijaIsprava.Curvature = 4
        Me.cmdSpecifikacijaIsprava.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSpecifikacijaIsprava.DropDownMenu = Nothing
        Me.cmdSpecifikacijaIsprava.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSpecifikacijaIsprava.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSpecifikacijaIsprava.Icon = CType(resources.GetObject("cmdSpecifikacijaIsprava.Icon"), System.Drawing.Icon)
        Me.cmdSpecifikacijaIsprava.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdSpecifikacijaIsprava.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSpecifikacijaIsprava.Location = New System.Drawing.Point(366, 461)
        Me.cmdSpecifikacijaIsprava.Name = "cmdSpecifikacijaIsprava"
        Me.cmdSpecifikacijaIsprava.Size = New System.Drawing.Size(22, 20)
        Me.cmdSpecifikacijaIsprava.TabIndex = 59
        Me.cmdSpecifikacijaIsprava.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(0, 297)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 20)
        Me.Label11.TabIndex = 231
        Me.Label11.Text = "Adresa:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(0, 253)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 20)
        Me.Label12.TabIndex = 231
        Me.Label12.Text = "PIB:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(0, 275)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 20)
        Me.Label15.TabIndex = 231
        Me.Label15.Text = "Naziv:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmNalogSS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 442)
        Me.Controls.Add(Me.pnlOsnova)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.tlbDeklaracija)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNalogSS"
        Me.tlbDeklaracija.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlOsnova.ResumeLayout(False)
        Me.pnlNalog.ResumeLayout(False)
        Me.pnlNalog.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
