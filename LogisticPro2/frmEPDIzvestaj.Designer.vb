Partial Class frmEPDIzvestaj
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tabEPDIzvestaj As System.Windows.Forms.TabControl
    Friend WithEvents lblSifra As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblOpis As System.Windows.Forms.Label
    Friend WithEvents tabListaGresaka As System.Windows.Forms.TabPage
    Friend WithEvents tabXMLDokument As System.Windows.Forms.TabPage
    Friend WithEvents tabXMLOdgovor As System.Windows.Forms.TabPage
    Friend WithEvents dtgListaGresaka As Logistic.Controls.DataGridEx
    Friend WithEvents rchDokument As System.Windows.Forms.RichTextBox
    Friend WithEvents rchOdgovor As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdStampaj As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEPDIzvestaj))
        Me.tabEPDIzvestaj = New System.Windows.Forms.TabControl
        Me.tabListaGresaka = New System.Windows.Forms.TabPage
        Me.dtgListaGresaka = New Logistic.Controls.DataGridEx
        Me.tabXMLDokument = New System.Windows.Forms.TabPage
        Me.rchDokument = New System.Windows.Forms.RichTextBox
        Me.tabXMLOdgovor = New System.Windows.Forms.TabPage
        Me.rchOdgovor = New System.Windows.Forms.RichTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSifra = New System.Windows.Forms.Label
        Me.Line3 = New Logistic.Controls.Line
        Me.Line1 = New Logistic.Controls.Line
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblOpis = New System.Windows.Forms.Label
        Me.cmdStampaj = New Logistic.Controls.ButtonEx
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.tabEPDIzvestaj.SuspendLayout()
        Me.tabListaGresaka.SuspendLayout()
        CType(Me.dtgListaGresaka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabXMLDokument.SuspendLayout()
        Me.tabXMLOdgovor.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabEPDIzvestaj
        '
        Me.tabEPDIzvestaj.Controls.Add(Me.tabListaGresaka)
        Me.tabEPDIzvestaj.Controls.Add(Me.tabXMLDokument)
        Me.tabEPDIzvestaj.Controls.Add(Me.tabXMLOdgovor)
        Me.tabEPDIzvestaj.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tabEPDIzvestaj.HotTrack = True
        Me.tabEPDIzvestaj.Location = New System.Drawing.Point(4, 132)
        Me.tabEPDIzvestaj.Name = "tabEPDIzvestaj"
        Me.tabEPDIzvestaj.SelectedIndex = 0
        Me.tabEPDIzvestaj.Size = New System.Drawing.Size(748, 300)
        Me.tabEPDIzvestaj.TabIndex = 0
        '
        'tabListaGresaka
        '
        Me.tabListaGresaka.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabListaGresaka.Controls.Add(Me.dtgListaGresaka)
        Me.tabListaGresaka.ForeColor = System.Drawing.Color.MediumBlue
        Me.tabListaGresaka.Location = New System.Drawing.Point(4, 23)
        Me.tabListaGresaka.Name = "tabListaGresaka"
        Me.tabListaGresaka.Size = New System.Drawing.Size(740, 273)
        Me.tabListaGresaka.TabIndex = 0
        Me.tabListaGresaka.Text = "Lista grešaka"
        '
        'dtgListaGresaka
        '
        Me.dtgListaGresaka.AllowNavigation = False
        Me.dtgListaGresaka.AllowSorting = False
        Me.dtgListaGresaka.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgListaGresaka.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgListaGresaka.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgListaGresaka.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgListaGresaka.CaptionVisible = False
        Me.dtgListaGresaka.DataMember = ""
        Me.dtgListaGresaka.FlatMode = True
        Me.dtgListaGresaka.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgListaGresaka.ForeColor = System.Drawing.Color.Black
        Me.dtgListaGresaka.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgListaGresaka.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgListaGresaka.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgListaGresaka.LinkColor = System.Drawing.Color.White
        Me.dtgListaGresaka.Location = New System.Drawing.Point(2, 2)
        Me.dtgListaGresaka.Name = "dtgListaGresaka"
        Me.dtgListaGresaka.ParentRowsVisible = False
        Me.dtgListaGresaka.PreferredRowHeight = 20
        Me.dtgListaGresaka.ReadOnly = True
        Me.dtgListaGresaka.RowHeadersVisible = False
        Me.dtgListaGresaka.RowHeaderWidth = 0
        Me.dtgListaGresaka.Size = New System.Drawing.Size(736, 268)
        Me.dtgListaGresaka.TabIndex = 33
        Me.dtgListaGresaka.TabStop = False
        '
        'tabXMLDokument
        '
        Me.tabXMLDokument.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabXMLDokument.Controls.Add(Me.rchDokument)
        Me.tabXMLDokument.Location = New System.Drawing.Point(4, 23)
        Me.tabXMLDokument.Name = "tabXMLDokument"
        Me.tabXMLDokument.Size = New System.Drawing.Size(740, 273)
        Me.tabXMLDokument.TabIndex = 1
        Me.tabXMLDokument.Text = "XML Dokument"
        '
        'rchDokument
        '
        Me.rchDokument.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rchDokument.Location = New System.Drawing.Point(2, 2)
        Me.rchDokument.Name = "rchDokument"
        Me.rchDokument.Size = New System.Drawing.Size(736, 270)
        Me.rchDokument.TabIndex = 0
        Me.rchDokument.Text = ""
        '
        'tabXMLOdgovor
        '
        Me.tabXMLOdgovor.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabXMLOdgovor.Controls.Add(Me.rchOdgovor)
        Me.tabXMLOdgovor.Location = New System.Drawing.Point(4, 23)
        Me.tabXMLOdgovor.Name = "tabXMLOdgovor"
        Me.tabXMLOdgovor.Size = New System.Drawing.Size(740, 273)
        Me.tabXMLOdgovor.TabIndex = 2
        Me.tabXMLOdgovor.Text = "XML Odgovor"
        '
        'rchOdgovor
        '
        Me.rchOdgovor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rchOdgovor.ForeColor = System.Drawing.Color.Black
        Me.rchOdgovor.Location = New System.Drawing.Point(2, 2)
        Me.rchOdgovor.Name = "rchOdgovor"
        Me.rchOdgovor.Size = New System.Drawing.Size(738, 270)
        Me.rchOdgovor.TabIndex = 0
        Me.rchOdgovor.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(2, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ŠIFRA ODGOVORA:"
        '
        'lblSifra
        '
        Me.lblSifra.ForeColor = System.Drawing.Color.DimGray
        Me.lblSifra.Location = New System.Drawing.Point(124, 4)
        Me.lblSifra.Name = "lblSifra"
        Me.lblSifra.Size = New System.Drawing.Size(624, 40)
        Me.lblSifra.TabIndex = 1
        '
        'Line3
        '
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 48)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(748, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 32
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 124)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(748, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 32
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(2, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 14)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "OPIS ODGOVORA:"
        '
        'lblOpis
        '
        Me.lblOpis.ForeColor = System.Drawing.Color.DimGray
        Me.lblOpis.Location = New System.Drawing.Point(124, 54)
        Me.lblOpis.Name = "lblOpis"
        Me.lblOpis.Size = New System.Drawing.Size(624, 68)
        Me.lblOpis.TabIndex = 1
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdStampaj.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdStampaj.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampaj.Curvature = 4
        Me.cmdStampaj.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdStampaj.DropDownMenu = Nothing
        Me.cmdStampaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdStampaj.Icon = Nothing
        Me.cmdStampaj.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdStampaj.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdStampaj.Location = New System.Drawing.Point(602, 438)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Size = New System.Drawing.Size(70, 24)
        Me.cmdStampaj.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdStampaj.TabIndex = 33
        Me.cmdStampaj.Text = "Štampaj"
        Me.cmdStampaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(676, 438)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzlaz.TabIndex = 34
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmEPDIzvestaj
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(752, 466)
        Me.Controls.Add(Me.cmdStampaj)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tabEPDIzvestaj)
        Me.Controls.Add(Me.lblSifra)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblOpis)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEPDIzvestaj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EPD - IZVEŠTAJ O IZVRŠENOM SLANJU DOKUMENTACIJE"
        Me.tabEPDIzvestaj.ResumeLayout(False)
        Me.tabListaGresaka.ResumeLayout(False)
        CType(Me.dtgListaGresaka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabXMLDokument.ResumeLayout(False)
        Me.tabXMLOdgovor.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
