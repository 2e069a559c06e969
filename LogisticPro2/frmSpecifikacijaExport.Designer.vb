<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecifikacijaExport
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpecifikacijaExport))
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.cmdOK = New Logistic.Controls.ButtonEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblNaslov = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbDecimalniSeparator = New System.Windows.Forms.ComboBox()
        Me.cmbSeparatorPolja = New System.Windows.Forms.ComboBox()
        Me.cmbKodnaStrana = New System.Windows.Forms.ComboBox()
        Me.Line4 = New Logistic.Controls.Line()
        Me.cmdOpenFile = New Logistic.Controls.ButtonEx()
        Me.txtNazivFajla = New Logistic.Controls.TextBoxEx()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(397, 186)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 24)
        Me.cmdIzlaz.TabIndex = 22
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdIzlaz, "Izlaz")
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
        Me.cmdOK.Location = New System.Drawing.Point(315, 186)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 24)
        Me.cmdOK.TabIndex = 21
        Me.cmdOK.Text = "Ok"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.cmdOK, "Potvrdi izabrana podeštavanja i eksportuje podtake")
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 214)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(477, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 20
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(477, 23)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "(Enter) Ok    (Esc) Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNaslov
        '
        Me.lblNaslov.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaslov.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblNaslov.Location = New System.Drawing.Point(-2, 0)
        Me.lblNaslov.Name = "lblNaslov"
        Me.lblNaslov.Size = New System.Drawing.Size(304, 26)
        Me.lblNaslov.TabIndex = 23
        Me.lblNaslov.Text = "Izvoz stavki specifikacije"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 180)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 2
        Me.Line1.Size = New System.Drawing.Size(477, 2)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line1.TabIndex = 24
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(0, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 22)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Decimalni separator:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(0, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 22)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Naziv i lokacija fajla:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(0, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 22)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Separator polja:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(0, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(475, 49)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Izaberite naziv i lokaciju fajla za izvoz stavki specifikacije. Izvršite podešava" & _
    "nja za izvoz stavki tako što ćete izabrati separator za odvajanje podataka, novi" & _
    "h redova, kao i kodiranje fajla. "
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(0, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 22)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Kodna strana:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbDecimalniSeparator
        '
        Me.cmbDecimalniSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDecimalniSeparator.DropDownWidth = 400
        Me.cmbDecimalniSeparator.Location = New System.Drawing.Point(125, 107)
        Me.cmbDecimalniSeparator.Name = "cmbDecimalniSeparator"
        Me.cmbDecimalniSeparator.Size = New System.Drawing.Size(138, 22)
        Me.cmbDecimalniSeparator.TabIndex = 27
        '
        'cmbSeparatorPolja
        '
        Me.cmbSeparatorPolja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeparatorPolja.DropDownWidth = 400
        Me.cmbSeparatorPolja.Location = New System.Drawing.Point(125, 131)
        Me.cmbSeparatorPolja.Name = "cmbSeparatorPolja"
        Me.cmbSeparatorPolja.Size = New System.Drawing.Size(138, 22)
        Me.cmbSeparatorPolja.TabIndex = 27
        '
        'cmbKodnaStrana
        '
        Me.cmbKodnaStrana.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKodnaStrana.DropDownWidth = 400
        Me.cmbKodnaStrana.Location = New System.Drawing.Point(125, 155)
        Me.cmbKodnaStrana.Name = "cmbKodnaStrana"
        Me.cmbKodnaStrana.Size = New System.Drawing.Size(319, 22)
        Me.cmbKodnaStrana.TabIndex = 27
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line4.Horizontalna = True
        Me.Line4.Location = New System.Drawing.Point(0, 77)
        Me.Line4.Name = "Line4"
        Me.Line4.Sirina = 1
        Me.Line4.Size = New System.Drawing.Size(477, 1)
        Me.Line4.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line4.TabIndex = 24
        Me.Line4.TabStop = False
        Me.Line4.Text = "Line1"
        '
        'cmdOpenFile
        '
        Me.cmdOpenFile.BackColor = System.Drawing.Color.Lavender
        Me.cmdOpenFile.BackColorButtonDown = System.Drawing.Color.Lavender
        Me.cmdOpenFile.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOpenFile.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdOpenFile.BorderColorOvr = System.Drawing.Color.SlateGray
        Me.cmdOpenFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOpenFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOpenFile.Curvature = 4
        Me.cmdOpenFile.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOpenFile.DropDownMenu = Nothing
        Me.cmdOpenFile.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOpenFile.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdOpenFile.Icon = CType(resources.GetObject("cmdOpenFile.Icon"), System.Drawing.Icon)
        Me.cmdOpenFile.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdOpenFile.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOpenFile.Location = New System.Drawing.Point(447, 82)
        Me.cmdOpenFile.Name = "cmdOpenFile"
        Me.cmdOpenFile.Size = New System.Drawing.Size(30, 22)
        Me.cmdOpenFile.TabIndex = 28
        Me.cmdOpenFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdOpenFile, "Izaberi fajl za eksport stavki")
        '
        'txtNazivFajla
        '
        Me.txtNazivFajla.AcceptsEnter = False
        Me.txtNazivFajla.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivFajla.Blokirano = False
        Me.txtNazivFajla.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivFajla.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivFajla.BrojDecimala = 0
        Me.txtNazivFajla.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtNazivFajla.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivFajla.Greska = False
        Me.txtNazivFajla.Location = New System.Drawing.Point(125, 82)
        Me.txtNazivFajla.MaxLength = 500
        Me.txtNazivFajla.Name = "txtNazivFajla"
        Me.txtNazivFajla.NumberOnly = False
        Me.txtNazivFajla.SelectOnEnter = True
        Me.txtNazivFajla.Size = New System.Drawing.Size(319, 22)
        Me.txtNazivFajla.TabIndex = 29
        Me.txtNazivFajla.TotalnoBlokirano = False
        Me.txtNazivFajla.UseFocusColor = True
        '
        'frmSpecifikacijaExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(477, 239)
        Me.Controls.Add(Me.txtNazivFajla)
        Me.Controls.Add(Me.cmdOpenFile)
        Me.Controls.Add(Me.cmbKodnaStrana)
        Me.Controls.Add(Me.cmbSeparatorPolja)
        Me.Controls.Add(Me.cmbDecimalniSeparator)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblNaslov)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpecifikacijaExport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Izvoz stavki"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOK As Logistic.Controls.ButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNaslov As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbDecimalniSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSeparatorPolja As System.Windows.Forms.ComboBox
    Friend WithEvents cmbKodnaStrana As System.Windows.Forms.ComboBox
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents cmdOpenFile As Logistic.Controls.ButtonEx
    Friend WithEvents txtNazivFajla As Logistic.Controls.TextBoxEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
