<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCarinskaOznaka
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

    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents txtBrojIsprave As System.Windows.Forms.TextBox
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBrojDokumenta As Logistic.Controls.TextBoxEx
    Friend WithEvents txtVrstaDokumenta As Logistic.Controls.TextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtDatum As System.Windows.Forms.DateTimePicker
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOk = New Logistic.Controls.ButtonEx
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.txtBrojIsprave = New System.Windows.Forms.TextBox
        Me.Line1 = New Logistic.Controls.Line
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBrojDokumenta = New Logistic.Controls.TextBoxEx
        Me.txtVrstaDokumenta = New Logistic.Controls.TextBoxEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtDatum = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOk.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOk.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOk.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOk.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOk.Curvature = 4
        Me.cmdOk.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOk.DropDownMenu = Nothing
        Me.cmdOk.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOk.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdOk.Icon = Nothing
        Me.cmdOk.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOk.Location = New System.Drawing.Point(186, 104)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(78, 26)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.ImageAndText
        Me.cmdOk.TabIndex = 3
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(268, 104)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 26)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.ImageAndText
        Me.cmdIzlaz.TabIndex = 4
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBrojIsprave
        '
        Me.txtBrojIsprave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojIsprave.Location = New System.Drawing.Point(112, 50)
        Me.txtBrojIsprave.MaxLength = 20
        Me.txtBrojIsprave.Name = "txtBrojIsprave"
        Me.txtBrojIsprave.Size = New System.Drawing.Size(232, 21)
        Me.txtBrojIsprave.TabIndex = 1
        Me.txtBrojIsprave.Text = ""
        Me.txtBrojIsprave.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 100)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(344, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 323
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(2, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 22)
        Me.Label4.TabIndex = 327
        Me.Label4.Text = "Vrsta dokumenta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(2, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 22)
        Me.Label5.TabIndex = 328
        Me.Label5.Text = "Broj dokumenta:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrojDokumenta
        '
        Me.txtBrojDokumenta.AcceptsEnter = True
        Me.txtBrojDokumenta.BackColor = System.Drawing.Color.Gainsboro
        Me.txtBrojDokumenta.Blokirano = False
        Me.txtBrojDokumenta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojDokumenta.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojDokumenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBrojDokumenta.BrojDecimala = 0
        Me.txtBrojDokumenta.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtBrojDokumenta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojDokumenta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojDokumenta.Greska = False
        Me.txtBrojDokumenta.Location = New System.Drawing.Point(112, 2)
        Me.txtBrojDokumenta.MaxLength = 50
        Me.txtBrojDokumenta.Name = "txtBrojDokumenta"
        Me.txtBrojDokumenta.NumberOnly = False
        Me.txtBrojDokumenta.ReadOnly = True
        Me.txtBrojDokumenta.SelectOnEnter = False
        Me.txtBrojDokumenta.Size = New System.Drawing.Size(158, 22)
        Me.txtBrojDokumenta.TabIndex = 325
        Me.txtBrojDokumenta.TabStop = False
        Me.txtBrojDokumenta.Text = ""
        Me.txtBrojDokumenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBrojDokumenta.TotalnoBlokirano = False
        Me.txtBrojDokumenta.UseFocusColor = True
        '
        'txtVrstaDokumenta
        '
        Me.txtVrstaDokumenta.AcceptsEnter = True
        Me.txtVrstaDokumenta.BackColor = System.Drawing.Color.Gainsboro
        Me.txtVrstaDokumenta.Blokirano = False
        Me.txtVrstaDokumenta.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtVrstaDokumenta.BojaGreska = System.Drawing.Color.Red
        Me.txtVrstaDokumenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVrstaDokumenta.BrojDecimala = 0
        Me.txtVrstaDokumenta.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtVrstaDokumenta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVrstaDokumenta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVrstaDokumenta.Greska = False
        Me.txtVrstaDokumenta.Location = New System.Drawing.Point(112, 26)
        Me.txtVrstaDokumenta.MaxLength = 50
        Me.txtVrstaDokumenta.Name = "txtVrstaDokumenta"
        Me.txtVrstaDokumenta.NumberOnly = False
        Me.txtVrstaDokumenta.ReadOnly = True
        Me.txtVrstaDokumenta.SelectOnEnter = False
        Me.txtVrstaDokumenta.Size = New System.Drawing.Size(232, 22)
        Me.txtVrstaDokumenta.TabIndex = 326
        Me.txtVrstaDokumenta.TabStop = False
        Me.txtVrstaDokumenta.Text = ""
        Me.txtVrstaDokumenta.TotalnoBlokirano = False
        Me.txtVrstaDokumenta.UseFocusColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(2, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 22)
        Me.Label1.TabIndex = 327
        Me.Label1.Text = "Carinski broj:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(2, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 22)
        Me.Label2.TabIndex = 327
        Me.Label2.Text = "Datum:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtDatum
        '
        Me.dtDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatum.Location = New System.Drawing.Point(112, 74)
        Me.dtDatum.Name = "dtDatum"
        Me.dtDatum.Size = New System.Drawing.Size(98, 22)
        Me.dtDatum.TabIndex = 329
        '
        'frmCarinskaOznaka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(348, 134)
        Me.Controls.Add(Me.dtDatum)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBrojDokumenta)
        Me.Controls.Add(Me.txtVrstaDokumenta)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.txtBrojIsprave)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCarinskaOznaka"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BROJ CARINSKE ISPRAVE"
        Me.ResumeLayout(False)

    End Sub
End Class
