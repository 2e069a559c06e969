Partial Public Class frmNalogSS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Metoda za incijalizaciju forme
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        '
        'txtBruto
        '
        Me.txtBruto.TabIndex = 36
        Me.txtBruto.Tag = "(F3) Kalkulator"
        Me.txtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tTip.SetToolTip(Me.txtBruto, "Bruto težine robe")
        Me.txtBruto.TotalnoBlokirano = False
        Me.txtBruto.UseFocusColor = True
        '
        'txtNeto
        '
        Me.txtNeto.AcceptsEnter = False
        Me.txtNeto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNeto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNeto.Blokirano = False
        Me.txtNeto.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtNeto.BojaGreska = System.Drawing.Color.Red
        Me.txtNeto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNeto.BrojDecimala = 2
        Me.txtNeto.FocusColor = System.Drawing.Color.Khaki
        Me.txtNeto.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNeto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNeto.Greska = False
        Me.txtNeto.Location = New System.Drawing.Point(440, 338)
        Me.txtNeto.MaxLength = 15
        Me.txtNeto.Name = "txtNeto"
        Me.txtNeto.NumberOnly = True
        Me.txtNeto.SelectOnEnter = True
        Me.txtNeto.Size = New System.Drawing.Size(107, 18)
        Me.txtNeto.TabIndex = 37
        Me.txtNeto.Tag = "(F3) Kalkulator"
        Me.txtNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tTip.SetToolTip(Me.txtNeto, "Neto težina robe")
        Me.txtNeto.TotalnoBlokirano = False
        Me.txtNeto.UseFocusColor = True
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(394, 318)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 20)
        Me.Label29.TabIndex = 231
        Me.Label29.Text = "Bruto:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(394, 340)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 20)
        Me.Label30.TabIndex = 231
        Me.Label30.Text = "Neto:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(552, 316)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 20)
        Me.Label31.TabIndex = 231
        Me.Label31.Text = "Iznos:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(552, 338)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 20)
        Me.Label32.TabIndex = 231
        Me.Label32.Text = "Valuta:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVrstaPakovanja
        '
        Me.txtVrstaPakovanja.AcceptsEnter = False
        Me.txtVrstaPakovanja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVrstaPakovanja.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVrstaPakovanja.Blokirano = False
        Me.txtVrstaPakovanja.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtVrstaPakovanja.BojaGreska = System.Drawing.Color.Red
        Me.txtVrstaPakovanja.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVrstaPakovanja.BrojDecimala = 0
        Me.txtVrstaPakovanja.FocusColor = System.Drawing.Color.Khaki
        Me.txtVrstaPakovanja.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVrstaPakovanja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVrstaPakovanja.Greska = False
        Me.txtVrstaPakovanja.Location = New System.Drawing.Point(518, 164)
        Me.txtVrstaPakovanja.MaxLength = 50
        Me.txtVrstaPakovanja.Name = "txtVrstaPakovanja"
        Me.txtVrstaPakovanja.NumberOnly = False
        Me.txtVrstaPakovanja.SelectOnEnter = True
        Me.txtVrstaPakovanja.Size = New System.Drawing.Size(243, 18)
        Me.txtVrstaPakovanja.TabIndex = 33
        Me.tTip.SetToolTip(Me.txtVrstaPakovanja, "Vrsta i oznake koleta")
        Me.txtVrstaPakovanja.TotalnoBlokirano = False
        Me.txtVrstaPakovanja.UseFocusColor = True
        '
        'txtBrojPakovanja
        '
        Me.txtBrojPakovanja.AcceptsEnter = False
        Me.txtBrojPakovanja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojPakovanja.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBrojPakovanja.Blokirano = False
        Me.txtBrojPakovanja.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtBrojPakovanja.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojPakovanja.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrojPakovanja.BrojDecimala = 0
        Me.txtBrojPakovanja.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojPakovanja.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojPakovanja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojPakovanja.Greska = False
        Me.txtBrojPakovanja.Location = New System.Drawing.Point(428, 164)
        Me.txtBrojPakovanja.MaxLength = 5
        Me.txtBrojPakovanja.Name = "txtBrojPakovanja"
        Me.txtBrojPakovanja.NumberOnly = True
        Me.txtBrojPakovanja.SelectOnEnter = True
        Me.txtBrojPakovanja.Size = New System.Drawing.Size(52, 18)
        Me.txtBrojPakovanja.TabIndex = 32
        Me.txtBrojPakovanja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtBrojPakovanja, "Ukupan broj koleta")
        Me.txtBrojPakovanja.TotalnoBlokirano = False
        Me.txtBrojPakovanja.UseFocusColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(480, 164)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(38, 20)
        Me.Label33.TabIndex = 231
        Me.Label33.Text = "Vrsta:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(394, 164)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(33, 20)
        Me.Label34.TabIndex = 231
        Me.Label34.Text = "Broj:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.Location = New System.Drawing.Point(552, 296)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(115, 16)
        Me.Label35.TabIndex = 231
        Me.Label35.Text = "Vrednost"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line16
        '
        Me.Line16.ForeColor = System.Drawing.Color.DimGray
        Me.Line16.Horizontalna = True
        Me.Line16.Location = New System.Drawing.Point(393, 294)
        Me.Line16.Name = "Line16"
        Me.Line16.Sirina = 1
        Me.Line16.Size = New System.Drawing.Size(371, 1)
        Me.Line16.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line16.TabIndex = 229
        Me.Line16.TabStop = False
        Me.Line16.Text = "Line1"
        '
        'Line18
        '
        Me.Line18.ForeColor = System.Drawing.Color.DimGray
        Me.Line18.Horizontalna = True
        Me.Line18.Location = New System.Drawing.Point(0, 132)
        Me.Line18.Name = "Line18"
        Me.Line18.Sirina = 2
        Me.Line18.Size = New System.Drawing.Size(762, 2)
        Me.Line18.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line18.TabIndex = 229
        Me.Line18.TabStop = False
        Me.Line18.Text = "Line1"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.Location = New System.Drawing.Point(524, 91)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 20)
        Me.Label27.TabIndex = 231
        Me.Label27.Text = "Kontrolnik broj:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPostupak
        '
        Me.txtPostupak.AcceptsEnter = False
        Me.txtPostupak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPostupak.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPostupak.Blokirano = False
        Me.txtPostupak.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPostupak.BojaGreska = System.Drawing.Color.Red
        Me.txtPostupak.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPostupak.BrojDecimala = 0
        Me.txtPostupak.FocusColor = System.Drawing.Color.Khaki
        Me.txtPostupak.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPostupak.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPostupak.Greska = False
        Me.txtPostupak.Location = New System.Drawing.Point(181, 91)
        Me.txtPostupak.MaxLength = 5
        Me.txtPostupak.Name = "txtPostupak"
        Me.txtPostupak.NumberOnly = False
        Me.txtPostupak.ReadOnly = True
        Me.txtPostupak.SelectOnEnter = True
        Me.txtPostupak.Size = New System.Drawing.Size(39, 18)
        Me.txtPostupak.TabIndex = 10
        Me.txtPostupak.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtPostupak, "Šifra carinskog postupka koji se primenjuje")
        Me.txtPostupak.TotalnoBlokirano = True
        Me.txtPostupak.UseFocusColor = True
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.Location = New System.Drawing.Point(0, 91)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(181, 20)
        Me.Label28.TabIndex = 231
        Me.Label28.Text = "Vrsta carinjenja (postupak):"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line19
        '
        Me.Line19.ForeColor = System.Drawing.Color.DimGray
        Me.Line19.Horizontalna = False
        Me.Line19.Location = New System.Drawing.Point(509, 85)
        Me.Line19.Name = "Line19"
        Me.Line19.Sirina = 1
        Me.Line19.Size = New System.Drawing.Size(1, 49)
        Me.Line19.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line19.TabIndex = 228
        Me.Line19.TabStop = False
        Me.Line19.Text = "Line1"
        '
        'txtPrikolica
        '
        Me.txtPrikolica.AcceptsEnter = False
        Me.txtPrikolica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrikolica.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrikolica.Blokirano = False
        Me.txtPrikolica.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrikolica.BojaGreska = System.Drawing.Color.Red
        Me.txtPrikolica.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrikolica.BrojDecimala = 0
        Me.txtPrikolica.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrikolica.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrikolica.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrikolica.Greska = False
        Me.txtPrikolica.Location = New System.Drawing.Point(170, 433)
        Me.txtPrikolica.MaxLength = 50
        Me.txtPrikolica.Name = "txtPrikolica"
        Me.txtPrikolica.NumberOnly = False
        Me.txtPrikolica.SelectOnEnter = True
        Me.txtPrikolica.Size = New System.Drawing.Size(123, 18)
        Me.txtPrikolica.TabIndex = 51
        Me.txtPrikolica.TotalnoBlokirano = False
        Me.txtPrikolica.UseFocusColor = True
        '
        'txtVrstaPrevSredstvo
        '
        Me.txtVrstaPrevSredstvo.AcceptsEnter = False
        Me.txtVrstaPrevSredstvo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVrstaPrevSredstvo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVrstaPrevSredstvo.Blokirano = False
        Me.txtVrstaPrevSredstvo.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtVrstaPrevSredstvo.BojaGreska = System.Drawing.Color.Red
        Me.txtVrstaPrevSredstvo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVrstaPrevSredstvo.BrojDecimala = 0
        Me.txtVrstaPrevSredstvo.FocusColor = System.Drawing.Color.Khaki
        Me.txtVrstaPrevSredstvo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVrstaPrevSredstvo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVrstaPrevSredstvo.Greska = False
        Me.txtVrstaPrevSredstvo.Location = New System.Drawing.Point(304, 433)
        Me.txtVrstaPrevSredstvo.MaxLength = 2
        Me.txtVrstaPrevSredstvo.Name = "txtVrstaPrevSredstvo"
        Me.txtVrstaPrevSredstvo.NumberOnly = False
        Me.txtVrstaPrevSredstvo.SelectOnEnter = True
        Me.txtVrstaPrevSredstvo.Size = New System.Drawing.Size(38, 18)
        Me.txtVrstaPrevSredstvo.TabIndex = 52
        Me.txtVrstaPrevSredstvo.Tag = "(F2) Šifarnik"
        Me.txtVrstaPrevSredstvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtVrstaPrevSredstvo.TotalnoBlokirano = False
        Me.txtVrstaPrevSredstvo.UseFocusColor = True
        '
        'txtZemljaPrevSredstvo
        '
        Me.txtZemljaPrevSredstvo.AcceptsEnter = False
        Me.txtZemljaPrevSredstvo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZemljaPrevSredstvo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtZemljaPrevSredstvo.Blokirano = False
        Me.txtZemljaPrevSredstvo.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtZemljaPrevSredstvo.BojaGreska = System.Drawing.Color.Red
        Me.txtZemljaPrevSredstvo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZemljaPrevSredstvo.BrojDecimala = 0
        Me.txtZemljaPrevSredstvo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtZemljaPrevSredstvo.FocusColor = System.Drawing.Color.Khaki
        Me.txtZemljaPrevSredstvo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZemljaPrevSredstvo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZemljaPrevSredstvo.Greska = False
        Me.txtZemljaPrevSredstvo.Location = New System.Drawing.Point(352, 433)
        Me.txtZemljaPrevSredstvo.MaxLength = 2
        Me.txtZemljaPrevSredstvo.Name = "txtZemljaPrevSredstvo"
        Me.txtZemljaPrevSredstvo.NumberOnly = False
        Me.txtZemljaPrevSredstvo.SelectOnEnter = True
        Me.txtZemljaPrevSredstvo.Size = New System.Drawing.Size(38, 18)
        Me.txtZemljaPrevSredstvo.TabIndex = 53
        Me.txtZemljaPrevSredstvo.Tag = "(F2) Šifarnik"
        Me.txtZemljaPrevSredstvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtZemljaPrevSredstvo.TotalnoBlokirano = False
        Me.txtZemljaPrevSredstvo.UseFocusColor = True
        '
        'Line20
        '
        Me.Line20.ForeColor = System.Drawing.Color.DimGray
        Me.Line20.Horizontalna = True
        Me.Line20.Location = New System.Drawing.Point(1, 429)
        Me.Line20.Name = "Line20"
        Me.Line20.Sirina = 1
        Me.Line20.Size = New System.Drawing.Size(761, 1)
        Me.Line20.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line20.TabIndex = 229
        Me.Line20.TabStop = False
        Me.Line20.Text = "Line1"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(344, 433)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(7, 20)
        Me.Label39.TabIndex = 231
        Me.Label39.Text = "/"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(296, 433)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(7, 20)
        Me.Label40.TabIndex = 231
        Me.Label40.Text = "/"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(162, 433)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(7, 20)
        Me.Label41.TabIndex = 231
        Me.Label41.Text = "/"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrevSredstvo
        '
        Me.txtPrevSredstvo.AcceptsEnter = False
        Me.txtPrevSredstvo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrevSredstvo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrevSredstvo.Blokirano = False
        Me.txtPrevSredstvo.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrevSredstvo.BojaGreska = System.Drawing.Color.Red
        Me.txtPrevSredstvo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrevSredstvo.BrojDecimala = 0
        Me.txtPrevSredstvo.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrevSredstvo.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrevSredstvo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrevSredstvo.Greska = False
        Me.txtPrevSredstvo.Location = New System.Drawing.Point(36, 433)
        Me.txtPrevSredstvo.MaxLength = 50
        Me.txtPrevSredstvo.Name = "txtPrevSredstvo"
        Me.txtPrevSredstvo.NumberOnly = False
        Me.txtPrevSredstvo.SelectOnEnter = True
        Me.txtPrevSredstvo.Size = New System.Drawing.Size(123, 18)
        Me.txtPrevSredstvo.TabIndex = 50
        Me.txtPrevSredstvo.TotalnoBlokirano = False
        Me.txtPrevSredstvo.UseFocusColor = True
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DimGray
        Me.Label42.Location = New System.Drawing.Point(1, 411)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(122, 16)
        Me.Label42.TabIndex = 231
        Me.Label42.Text = "Prevozno sredstvo"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DimGray
        Me.Label37.Location = New System.Drawing.Point(394, 463)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(107, 20)
        Me.Label37.TabIndex = 231
        Me.Label37.Text = "Zemlja porekla:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(394, 485)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(107, 20)
        Me.Label38.TabIndex = 231
        Me.Label38.Text = "Zemlja otpreme:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DimGray
        Me.Label45.Location = New System.Drawing.Point(0, 461)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(115, 20)
        Me.Label45.TabIndex = 231
        Me.Label45.Text = "Prethodna isprva:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line21
        '
        Me.Line21.ForeColor = System.Drawing.Color.DimGray
        Me.Line21.Horizontalna = True
        Me.Line21.Location = New System.Drawing.Point(0, 408)
        Me.Line21.Name = "Line21"
        Me.Line21.Sirina = 2
        Me.Line21.Size = New System.Drawing.Size(763, 2)
        Me.Line21.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line21.TabIndex = 229
        Me.Line21.TabStop = False
        Me.Line21.Text = "Line1"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DimGray
        Me.Label46.Location = New System.Drawing.Point(397, 511)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(116, 16)
        Me.Label46.TabIndex = 231
        Me.Label46.Text = "Priložene isprave"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line22
        '
        Me.Line22.ForeColor = System.Drawing.Color.DimGray
        Me.Line22.Horizontalna = True
        Me.Line22.Location = New System.Drawing.Point(-1, 507)
        Me.Line22.Name = "Line22"
        Me.Line22.Sirina = 2
        Me.Line22.Size = New System.Drawing.Size(764, 2)
        Me.Line22.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line22.TabIndex = 229
        Me.Line22.TabStop = False
        Me.Line22.Text = "Line1"
        '
        'txtPrimedbaFilijala
        '
        Me.txtPrimedbaFilijala.AcceptsEnter = True
        Me.txtPrimedbaFilijala.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrimedbaFilijala.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrimedbaFilijala.Blokirano = False
        Me.txtPrimedbaFilijala.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrimedbaFilijala.BojaGreska = System.Drawing.Color.Red
        Me.txtPrimedbaFilijala.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrimedbaFilijala.BrojDecimala = 0
        Me.txtPrimedbaFilijala.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrimedbaFilijala.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrimedbaFilijala.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrimedbaFilijala.Greska = False
        Me.txtPrimedbaFilijala.Location = New System.Drawing.Point(3, 751)
        Me.txtPrimedbaFilijala.MaxLength = 2000
        Me.txtPrimedbaFilijala.Multiline = True
        Me.txtPrimedbaFilijala.Name = "txtPrimedbaFilijala"
        Me.txtPrimedbaFilijala.NumberOnly = False
        Me.txtPrimedbaFilijala.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrimedbaFilijala.SelectOnEnter = True
        Me.txtPrimedbaFilijala.Size = New System.Drawing.Size(757, 112)
        Me.txtPrimedbaFilijala.TabIndex = 80
        Me.tTip.SetToolTip(Me.txtPrimedbaFilijala, "Primedba carinskog referenta")
        Me.txtPrimedbaFilijala.TotalnoBlokirano = False
        Me.txtPrimedbaFilijala.UseFocusColor = True
        '
        'Line23
        '
        Me.Line23.ForeColor = System.Drawing.Color.DimGray
        Me.Line23.Horizontalna = True
        Me.Line23.Location = New System.Drawing.Point(-1, 527)
        Me.Line23.Name = "Line23"
        Me.Line23.Sirina = 1
        Me.Line23.Size = New System.Drawing.Size(764, 1)
        Me.Line23.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line23.TabIndex = 229
        Me.Line23.TabStop = False
        Me.Line23.Text = "Line1"
        '
        'txtPrethIsprava1
        '
        Me.txtPrethIsprava1.AcceptsEnter = False
        Me.txtPrethIsprava1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrethIsprava1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrethIsprava1.Blokirano = False
        Me.txtPrethIsprava1.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrethIsprava1.BojaGreska = System.Drawing.Color.Red
        Me.txtPrethIsprava1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrethIsprava1.BrojDecimala = 0
        Me.txtPrethIsprava1.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrethIsprava1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrethIsprava1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrethIsprava1.Greska = False
        Me.txtPrethIsprava1.Location = New System.Drawing.Point(117, 461)
        Me.txtPrethIsprava1.MaxLength = 5
        Me.txtPrethIsprava1.Name = "txtPrethIsprava1"
        Me.txtPrethIsprava1.NumberOnly = False
        Me.txtPrethIsprava1.SelectOnEnter = True
        Me.txtPrethIsprava1.Size = New System.Drawing.Size(39, 18)
        Me.txtPrethIsprava1.TabIndex = 55
        Me.txtPrethIsprava1.Tag = "(F2) Šifarnik"
        Me.txtPrethIsprava1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtPrethIsprava1, "Šifra carinske isprave")
        Me.txtPrethIsprava1.TotalnoBlokirano = False
        Me.txtPrethIsprava1.UseFocusColor = True
        '
        'txtZP
        '
        Me.txtZP.AcceptsEnter = False
        Me.txtZP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtZP.Blokirano = False
        Me.txtZP.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtZP.BojaGreska = System.Drawing.Color.Red
        Me.txtZP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZP.BrojDecimala = 0
        Me.txtZP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtZP.FocusColor = System.Drawing.Color.Khaki
        Me.txtZP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZP.Greska = False
        Me.txtZP.Location = New System.Drawing.Point(502, 462)
        Me.txtZP.MaxLength = 2
        Me.txtZP.Name = "txtZP"
        Me.txtZP.NumberOnly = False
        Me.txtZP.SelectOnEnter = True
        Me.txtZP.Size = New System.Drawing.Size(39, 18)
        Me.txtZP.TabIndex = 67
        Me.txtZP.Tag = "(F2) Šifarnik"
        Me.txtZP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtZP, "Šifra države porekla robe")
        Me.txtZP.TotalnoBlokirano = False
        Me.txtZP.UseFocusColor = True
        '
        'txtNazivZP
        '
        Me.txtNazivZP.AcceptsEnter = False
        Me.txtNazivZP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNazivZP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNazivZP.Blokirano = False
        Me.txtNazivZP.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtNazivZP.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivZP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNazivZP.BrojDecimala = 0
        Me.txtNazivZP.FocusColor = System.Drawing.Color.Khaki
        Me.txtNazivZP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNazivZP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivZP.Greska = False
        Me.txtNazivZP.Location = New System.Drawing.Point(544, 462)
        Me.txtNazivZP.MaxLength = 50
        Me.txtNazivZP.Name = "txtNazivZP"
        Me.txtNazivZP.NumberOnly = False
        Me.txtNazivZP.ReadOnly = True
        Me.txtNazivZP.SelectOnEnter = True
        Me.txtNazivZP.Size = New System.Drawing.Size(215, 18)
        Me.txtNazivZP.TabIndex = 68
        Me.txtNazivZP.Tag = "(F2) Šifarnik"
        Me.txtNazivZP.TotalnoBlokirano = True
        Me.txtNazivZP.UseFocusColor = True
        '
        'txtZO
        '
        Me.txtZO.AcceptsEnter = False
        Me.txtZO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZO.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtZO.Blokirano = False
        Me.txtZO.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtZO.BojaGreska = System.Drawing.Color.Red
        Me.txtZO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZO.BrojDecimala = 0
        Me.txtZO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtZO.FocusColor = System.Drawing.Color.Khaki
        Me.txtZO.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZO.Greska = False
        Me.txtZO.Location = New System.Drawing.Point(502, 484)
        Me.txtZO.MaxLength = 2
        Me.txtZO.Name = "txtZO"
        Me.txtZO.NumberOnly = False
        Me.txtZO.SelectOnEnter = True
        Me.txtZO.Size = New System.Drawing.Size(39, 18)
        Me.txtZO.TabIndex = 69
        Me.txtZO.Tag = "(F2) Šifarnik"
        Me.txtZO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtZO, "Šifra države iz koje se roba šalje")
        Me.txtZO.TotalnoBlokirano = False
        Me.txtZO.UseFocusColor = True
        '
        'txtZONaziv
        '
        Me.txtZONaziv.AcceptsEnter = False
        Me.txtZONaziv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZONaziv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtZONaziv.Blokirano = False
        Me.txtZONaziv.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtZONaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtZONaziv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZONaziv.BrojDecimala = 0
        Me.txtZONaziv.FocusColor = System.Drawing.Color.Khaki
        Me.txtZONaziv.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtZONaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZONaziv.Greska = False
        Me.txtZONaziv.Location = New System.Drawing.Point(544, 484)
        Me.txtZONaziv.MaxLength = 50
        Me.txtZONaziv.Name = "txtZONaziv"
        Me.txtZONaziv.NumberOnly = False
        Me.txtZONaziv.ReadOnly = True
        Me.txtZONaziv.SelectOnEnter = True
        Me.txtZONaziv.Size = New System.Drawing.Size(215, 18)
        Me.txtZONaziv.TabIndex = 70
        Me.txtZONaziv.Tag = "(F2) Šifarnik"
        Me.txtZONaziv.TotalnoBlokirano = True
        Me.txtZONaziv.UseFocusColor = True
        '
        'Line27
        '
        Me.Line27.ForeColor = System.Drawing.Color.DimGray
        Me.Line27.Horizontalna = True
        Me.Line27.Location = New System.Drawing.Point(0, 458)
        Me.Line27.Name = "Line27"
        Me.Line27.Sirina = 1
        Me.Line27.Size = New System.Drawing.Size(763, 1)
        Me.Line27.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line27.TabIndex = 229
        Me.Line27.TabStop = False
        Me.Line27.Text = "Line1"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(224, 731)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(328, 20)
        Me.Label47.TabIndex = 231
        Me.Label47.Text = "PRIMEDBA CARINSKOG REFERENTA"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line28
        '
        Me.Line28.ForeColor = System.Drawing.Color.DimGray
        Me.Line28.Horizontalna = True
        Me.Line28.Location = New System.Drawing.Point(0, 729)
        Me.Line28.Name = "Line28"
        Me.Line28.Sirina = 2
        Me.Line28.Size = New System.Drawing.Size(763, 2)
        Me.Line28.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line28.TabIndex = 229
        Me.Line28.TabStop = False
        Me.Line28.Text = "Line1"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(224, 865)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(328, 20)
        Me.Label48.TabIndex = 231
        Me.Label48.Text = "PRIMEDBA IZVRŠIOCA"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPrimedbaIzvrsilac
        '
        Me.txtPrimedbaIzvrsilac.AcceptsEnter = True
        Me.txtPrimedbaIzvrsilac.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrimedbaIzvrsilac.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrimedbaIzvrsilac.Blokirano = False
        Me.txtPrimedbaIzvrsilac.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrimedbaIzvrsilac.BojaGreska = System.Drawing.Color.Red
        Me.txtPrimedbaIzvrsilac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrimedbaIzvrsilac.BrojDecimala = 0
        Me.txtPrimedbaIzvrsilac.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrimedbaIzvrsilac.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrimedbaIzvrsilac.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrimedbaIzvrsilac.Greska = False
        Me.txtPrimedbaIzvrsilac.Location = New System.Drawing.Point(3, 884)
        Me.txtPrimedbaIzvrsilac.MaxLength = 2000
        Me.txtPrimedbaIzvrsilac.Multiline = True
        Me.txtPrimedbaIzvrsilac.Name = "txtPrimedbaIzvrsilac"
        Me.txtPrimedbaIzvrsilac.NumberOnly = False
        Me.txtPrimedbaIzvrsilac.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrimedbaIzvrsilac.SelectOnEnter = True
        Me.txtPrimedbaIzvrsilac.Size = New System.Drawing.Size(757, 112)
        Me.txtPrimedbaIzvrsilac.TabIndex = 85
        Me.tTip.SetToolTip(Me.txtPrimedbaIzvrsilac, "Primedba izvršioca posla")
        Me.txtPrimedbaIzvrsilac.TotalnoBlokirano = False
        Me.txtPrimedbaIzvrsilac.UseFocusColor = True
        '
        'txtNapomena
        '
        Me.txtNapomena.AcceptsEnter = True
        Me.txtNapomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNapomena.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNapomena.Blokirano = False
        Me.txtNapomena.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtNapomena.BojaGreska = System.Drawing.Color.Red
        Me.txtNapomena.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNapomena.BrojDecimala = 0
        Me.txtNapomena.FocusColor = System.Drawing.Color.Khaki
        Me.txtNapomena.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNapomena.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNapomena.Greska = False
        Me.txtNapomena.Location = New System.Drawing.Point(1, 583)
        Me.txtNapomena.MaxLength = 2000
        Me.txtNapomena.Multiline = True
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.NumberOnly = False
        Me.txtNapomena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNapomena.SelectOnEnter = True
        Me.txtNapomena.Size = New System.Drawing.Size(760, 145)
        Me.txtNapomena.TabIndex = 79
        Me.tTip.SetToolTip(Me.txtNapomena, "Napomena davaoca naloga")
        Me.txtNapomena.TotalnoBlokirano = False
        Me.txtNapomena.UseFocusColor = True
        '
        'txtPrilozeneIsprave
        '
        Me.txtPrilozeneIsprave.AcceptsEnter = False
        Me.txtPrilozeneIsprave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrilozeneIsprave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrilozeneIsprave.Blokirano = False
        Me.txtPrilozeneIsprave.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrilozeneIsprave.BojaGreska = System.Drawing.Color.Red
        Me.txtPrilozeneIsprave.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrilozeneIsprave.BrojDecimala = 0
        Me.txtPrilozeneIsprave.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrilozeneIsprave.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrilozeneIsprave.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrilozeneIsprave.Greska = False
        Me.txtPrilozeneIsprave.Location = New System.Drawing.Point(396, 529)
        Me.txtPrilozeneIsprave.MaxLength = 500
        Me.txtPrilozeneIsprave.Name = "txtPrilozeneIsprave"
        Me.txtPrilozeneIsprave.NumberOnly = False
        Me.txtPrilozeneIsprave.ReadOnly = True
        Me.txtPrilozeneIsprave.SelectOnEnter = True
        Me.txtPrilozeneIsprave.Size = New System.Drawing.Size(365, 18)
        Me.txtPrilozeneIsprave.TabIndex = 78
        Me.txtPrilozeneIsprave.Tag = "(F4) Priložene isprave"
        Me.txtPrilozeneIsprave.TotalnoBlokirano = True
        Me.txtPrilozeneIsprave.UseFocusColor = True
        '
        'txtPostupakNaziv
        '
        Me.txtPostupakNaziv.AcceptsEnter = False
        Me.txtPostupakNaziv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPostupakNaziv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPostupakNaziv.Blokirano = False
        Me.txtPostupakNaziv.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPostupakNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtPostupakNaziv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPostupakNaziv.BrojDecimala = 0
        Me.txtPostupakNaziv.FocusColor = System.Drawing.Color.Khaki
        Me.txtPostupakNaziv.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPostupakNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPostupakNaziv.Greska = False
        Me.txtPostupakNaziv.Location = New System.Drawing.Point(222, 91)
        Me.txtPostupakNaziv.MaxLength = 50
        Me.txtPostupakNaziv.Name = "txtPostupakNaziv"
        Me.txtPostupakNaziv.NumberOnly = False
        Me.txtPostupakNaziv.ReadOnly = True
        Me.txtPostupakNaziv.SelectOnEnter = True
        Me.txtPostupakNaziv.Size = New System.Drawing.Size(287, 18)
        Me.txtPostupakNaziv.TabIndex = 10
        Me.tTip.SetToolTip(Me.txtPostupakNaziv, "Naziv carinskog postupka")
        Me.txtPostupakNaziv.TotalnoBlokirano = True
        Me.txtPostupakNaziv.UseFocusColor = True
        '
        'txtPrethIsprava2
        '
        Me.txtPrethIsprava2.AcceptsEnter = False
        Me.txtPrethIsprava2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrethIsprava2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrethIsprava2.Blokirano = False
        Me.txtPrethIsprava2.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrethIsprava2.BojaGreska = System.Drawing.Color.Red
        Me.txtPrethIsprava2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrethIsprava2.BrojDecimala = 0
        Me.txtPrethIsprava2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrethIsprava2.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrethIsprava2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrethIsprava2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrethIsprava2.Greska = False
        Me.txtPrethIsprava2.Location = New System.Drawing.Point(165, 461)
        Me.txtPrethIsprava2.MaxLength = 2
        Me.txtPrethIsprava2.Name = "txtPrethIsprava2"
        Me.txtPrethIsprava2.NumberOnly = False
        Me.txtPrethIsprava2.SelectOnEnter = True
        Me.txtPrethIsprava2.Size = New System.Drawing.Size(27, 18)
        Me.txtPrethIsprava2.TabIndex = 56
        Me.txtPrethIsprava2.Tag = "(F2) Šifarnik"
        Me.txtPrethIsprava2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtPrethIsprava2, "Šifra vrste prethodne isprave")
        Me.txtPrethIsprava2.TotalnoBlokirano = False
        Me.txtPrethIsprava2.UseFocusColor = True
        '
        'txtPrethIsprava3
        '
        Me.txtPrethIsprava3.AcceptsEnter = False
        Me.txtPrethIsprava3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrethIsprava3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrethIsprava3.Blokirano = False
        Me.txtPrethIsprava3.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrethIsprava3.BojaGreska = System.Drawing.Color.Red
        Me.txtPrethIsprava3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrethIsprava3.BrojDecimala = 0
        Me.txtPrethIsprava3.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrethIsprava3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrethIsprava3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrethIsprava3.Greska = False
        Me.txtPrethIsprava3.Location = New System.Drawing.Point(201, 461)
        Me.txtPrethIsprava3.MaxLength = 5
        Me.txtPrethIsprava3.Name = "txtPrethIsprava3"
        Me.txtPrethIsprava3.NumberOnly = False
        Me.txtPrethIsprava3.SelectOnEnter = True
        Me.txtPrethIsprava3.Size = New System.Drawing.Size(52, 18)
        Me.txtPrethIsprava3.TabIndex = 57
        Me.txtPrethIsprava3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtPrethIsprava3, "Broj prethodne isprave")
        Me.txtPrethIsprava3.TotalnoBlokirano = False
        Me.txtPrethIsprava3.UseFocusColor = True
        '
        'txtPrethIsprava4
        '
        Me.txtPrethIsprava4.AcceptsEnter = False
        Me.txtPrethIsprava4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrethIsprava4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrethIsprava4.Blokirano = False
        Me.txtPrethIsprava4.BojaBlokirano = System.Drawing.Color.Lavender
        Me.txtPrethIsprava4.BojaGreska = System.Drawing.Color.Red
        Me.txtPrethIsprava4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrethIsprava4.BrojDecimala = 0
        Me.txtPrethIsprava4.FocusColor = System.Drawing.Color.Khaki
        Me.txtPrethIsprava4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPrethIsprava4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrethIsprava4.Greska = False
        Me.txtPrethIsprava4.Location = New System.Drawing.Point(265, 461)
        Me.txtPrethIsprava4.MaxLength = 4
        Me.txtPrethIsprava4.Name = "txtPrethIsprava4"
        Me.txtPrethIsprava4.NumberOnly = False
        Me.txtPrethIsprava4.SelectOnEnter = True
        Me.txtPrethIsprava4.Size = New System.Drawing.Size(38, 18)
        Me.txtPrethIsprava4.TabIndex = 58
        Me.txtPrethIsprava4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tTip.SetToolTip(Me.txtPrethIsprava4, "Godina prethodne isprave")
        Me.txtPrethIsprava4.TotalnoBlokirano = False
        Me.txtPrethIsprava4.UseFocusColor = True
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(157, 461)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(7, 20)
        Me.Label50.TabIndex = 231
        Me.Label50.Text = "/"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(194, 461)
    End Sub

End Class
