<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInterniSifarnikNovi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOK = New Logistic.Controls.ButtonEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.lblTarifnaOznaka = New System.Windows.Forms.Label()
        Me.txtTarifnaOznaka = New Logistic.Controls.TextBoxEx()
        Me.lblNaimenovanje = New System.Windows.Forms.Label()
        Me.txtNaimenovanje = New Logistic.Controls.TextBoxEx()
        Me.lblTrgNaziv = New System.Windows.Forms.Label()
        Me.txtTrgNaziv = New Logistic.Controls.TextBoxEx()
        Me.lblGrupa = New System.Windows.Forms.Label()
        Me.txtGrupa = New Logistic.Controls.TextBoxEx()
        Me.lblNaslov = New System.Windows.Forms.Label()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOK.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOK.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOK.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOK.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOK.Curvature = 4
        Me.cmdOK.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOK.DropDownMenu = Nothing
        Me.cmdOK.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOK.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdOK.Icon = Nothing
        Me.cmdOK.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Location = New System.Drawing.Point(428, 157)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 24)
        Me.cmdOK.TabIndex = 25
        Me.cmdOK.Text = "Snimi"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 186)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(590, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 24
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(590, 23)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "(F9) Snimi    (Esc) Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 150)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 2
        Me.Line1.Size = New System.Drawing.Size(585, 2)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 27
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'lblTarifnaOznaka
        '
        Me.lblTarifnaOznaka.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblTarifnaOznaka.Location = New System.Drawing.Point(0, 44)
        Me.lblTarifnaOznaka.Name = "lblTarifnaOznaka"
        Me.lblTarifnaOznaka.Size = New System.Drawing.Size(120, 22)
        Me.lblTarifnaOznaka.TabIndex = 40
        Me.lblTarifnaOznaka.Text = "Tarifna oznaka:"
        Me.lblTarifnaOznaka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTarifnaOznaka
        '
        Me.txtTarifnaOznaka.AcceptsEnter = False
        Me.txtTarifnaOznaka.BackColor = System.Drawing.SystemColors.Window
        Me.txtTarifnaOznaka.Blokirano = False
        Me.txtTarifnaOznaka.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTarifnaOznaka.BojaGreska = System.Drawing.Color.Red
        Me.txtTarifnaOznaka.BrojDecimala = 0
        Me.txtTarifnaOznaka.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtTarifnaOznaka.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifnaOznaka.Greska = False
        Me.txtTarifnaOznaka.Location = New System.Drawing.Point(124, 44)
        Me.txtTarifnaOznaka.MaxLength = 12
        Me.txtTarifnaOznaka.Name = "txtTarifnaOznaka"
        Me.txtTarifnaOznaka.NumberOnly = True
        Me.txtTarifnaOznaka.SelectOnEnter = True
        Me.txtTarifnaOznaka.Size = New System.Drawing.Size(120, 22)
        Me.txtTarifnaOznaka.TabIndex = 0
        Me.txtTarifnaOznaka.TotalnoBlokirano = False
        Me.txtTarifnaOznaka.UseFocusColor = True
        '
        'lblNaimenovanje
        '
        Me.lblNaimenovanje.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNaimenovanje.Location = New System.Drawing.Point(0, 70)
        Me.lblNaimenovanje.Name = "lblNaimenovanje"
        Me.lblNaimenovanje.Size = New System.Drawing.Size(120, 22)
        Me.lblNaimenovanje.TabIndex = 41
        Me.lblNaimenovanje.Text = "Naimenovanje:"
        Me.lblNaimenovanje.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNaimenovanje
        '
        Me.txtNaimenovanje.AcceptsEnter = False
        Me.txtNaimenovanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaimenovanje.Blokirano = False
        Me.txtNaimenovanje.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaimenovanje.BojaGreska = System.Drawing.Color.Red
        Me.txtNaimenovanje.BrojDecimala = 0
        Me.txtNaimenovanje.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtNaimenovanje.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaimenovanje.Greska = False
        Me.txtNaimenovanje.Location = New System.Drawing.Point(124, 70)
        Me.txtNaimenovanje.MaxLength = 500
        Me.txtNaimenovanje.Name = "txtNaimenovanje"
        Me.txtNaimenovanje.NumberOnly = False
        Me.txtNaimenovanje.SelectOnEnter = True
        Me.txtNaimenovanje.Size = New System.Drawing.Size(460, 22)
        Me.txtNaimenovanje.TabIndex = 1
        Me.txtNaimenovanje.TotalnoBlokirano = False
        Me.txtNaimenovanje.UseFocusColor = True
        '
        'lblTrgNaziv
        '
        Me.lblTrgNaziv.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblTrgNaziv.Location = New System.Drawing.Point(0, 96)
        Me.lblTrgNaziv.Name = "lblTrgNaziv"
        Me.lblTrgNaziv.Size = New System.Drawing.Size(120, 22)
        Me.lblTrgNaziv.TabIndex = 42
        Me.lblTrgNaziv.Text = "Trgovački naziv:"
        Me.lblTrgNaziv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTrgNaziv
        '
        Me.txtTrgNaziv.AcceptsEnter = False
        Me.txtTrgNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrgNaziv.Blokirano = False
        Me.txtTrgNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTrgNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtTrgNaziv.BrojDecimala = 0
        Me.txtTrgNaziv.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtTrgNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTrgNaziv.Greska = False
        Me.txtTrgNaziv.Location = New System.Drawing.Point(124, 96)
        Me.txtTrgNaziv.MaxLength = 250
        Me.txtTrgNaziv.Name = "txtTrgNaziv"
        Me.txtTrgNaziv.NumberOnly = False
        Me.txtTrgNaziv.SelectOnEnter = True
        Me.txtTrgNaziv.Size = New System.Drawing.Size(460, 22)
        Me.txtTrgNaziv.TabIndex = 2
        Me.txtTrgNaziv.TotalnoBlokirano = False
        Me.txtTrgNaziv.UseFocusColor = True
        '
        'lblGrupa
        '
        Me.lblGrupa.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblGrupa.Location = New System.Drawing.Point(0, 122)
        Me.lblGrupa.Name = "lblGrupa"
        Me.lblGrupa.Size = New System.Drawing.Size(120, 22)
        Me.lblGrupa.TabIndex = 43
        Me.lblGrupa.Text = "Grupa:"
        Me.lblGrupa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrupa
        '
        Me.txtGrupa.AcceptsEnter = False
        Me.txtGrupa.BackColor = System.Drawing.SystemColors.Window
        Me.txtGrupa.Blokirano = False
        Me.txtGrupa.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtGrupa.BojaGreska = System.Drawing.Color.Red
        Me.txtGrupa.BrojDecimala = 0
        Me.txtGrupa.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtGrupa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGrupa.Greska = False
        Me.txtGrupa.Location = New System.Drawing.Point(124, 122)
        Me.txtGrupa.MaxLength = 50
        Me.txtGrupa.Name = "txtGrupa"
        Me.txtGrupa.NumberOnly = False
        Me.txtGrupa.SelectOnEnter = True
        Me.txtGrupa.Size = New System.Drawing.Size(200, 22)
        Me.txtGrupa.TabIndex = 3
        Me.txtGrupa.TotalnoBlokirano = False
        Me.txtGrupa.UseFocusColor = True
        '
        'lblNaslov
        '
        Me.lblNaslov.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaslov.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNaslov.Location = New System.Drawing.Point(0, 3)
        Me.lblNaslov.Name = "lblNaslov"
        Me.lblNaslov.Size = New System.Drawing.Size(304, 26)
        Me.lblNaslov.TabIndex = 29
        Me.lblNaslov.Text = "Stavka internog šifarnika"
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(509, 157)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 24)
        Me.cmdIzlaz.TabIndex = 32
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmInterniSifarnikNovi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(590, 211)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.lblNaslov)
        Me.Controls.Add(Me.txtTarifnaOznaka)
        Me.Controls.Add(Me.lblTarifnaOznaka)
        Me.Controls.Add(Me.txtNaimenovanje)
        Me.Controls.Add(Me.lblNaimenovanje)
        Me.Controls.Add(Me.txtTrgNaziv)
        Me.Controls.Add(Me.lblTrgNaziv)
        Me.Controls.Add(Me.txtGrupa)
        Me.Controls.Add(Me.lblGrupa)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInterniSifarnikNovi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "INTERNI ŠIFARNIK ROBA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As Logistic.Controls.ButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents lblTarifnaOznaka As System.Windows.Forms.Label
    Friend WithEvents txtTarifnaOznaka As Logistic.Controls.TextBoxEx
    Friend WithEvents lblNaimenovanje As System.Windows.Forms.Label
    Friend WithEvents txtNaimenovanje As Logistic.Controls.TextBoxEx
    Friend WithEvents lblTrgNaziv As System.Windows.Forms.Label
    Friend WithEvents txtTrgNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents lblGrupa As System.Windows.Forms.Label
    Friend WithEvents txtGrupa As Logistic.Controls.TextBoxEx
    Friend WithEvents lblNaslov As System.Windows.Forms.Label
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
End Class
