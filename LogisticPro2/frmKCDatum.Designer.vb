<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKCDatum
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

    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ButtonEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents txtBrojDokumenta As Logistic.Controls.TextBoxEx
    Friend WithEvents dtDatumKC As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtVrstaDokumenta As Logistic.Controls.TextBoxEx
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.cmdSnimi = New Logistic.Controls.ButtonEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.txtBrojDokumenta = New Logistic.Controls.TextBoxEx()
        Me.txtVrstaDokumenta = New Logistic.Controls.TextBoxEx()
        Me.dtDatumKC = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 134)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(434, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 320
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(0, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(434, 20)
        Me.Label1.TabIndex = 319
        Me.Label1.Text = "(Enter) - Snimi     (Esc) - Izlaz"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 104)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(430, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 322
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(3, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 22)
        Me.Label7.TabIndex = 324
        Me.Label7.Text = "Rok za predaju JCI:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(358, 108)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(74, 24)
        Me.cmdIzlaz.TabIndex = 9
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSnimi
        '
        Me.cmdSnimi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSnimi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSnimi.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSnimi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSnimi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimi.Curvature = 4
        Me.cmdSnimi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSnimi.DropDownMenu = Nothing
        Me.cmdSnimi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSnimi.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSnimi.Icon = Nothing
        Me.cmdSnimi.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdSnimi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSnimi.Location = New System.Drawing.Point(282, 108)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Size = New System.Drawing.Size(74, 24)
        Me.cmdSnimi.TabIndex = 8
        Me.cmdSnimi.Text = "Snimi"
        Me.cmdSnimi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(2, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(420, 18)
        Me.Label3.TabIndex = 324
        Me.Label3.Text = "Izmenite rok za predaju dopunske JCI,"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(10, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 22)
        Me.Label4.TabIndex = 324
        Me.Label4.Text = "Vrsta, opis:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(10, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 22)
        Me.Label5.TabIndex = 324
        Me.Label5.Text = "Broj dokumenta:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line3
        '
        Me.Line3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 2)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(430, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 322
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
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
        Me.txtBrojDokumenta.Location = New System.Drawing.Point(120, 30)
        Me.txtBrojDokumenta.MaxLength = 50
        Me.txtBrojDokumenta.Name = "txtBrojDokumenta"
        Me.txtBrojDokumenta.NumberOnly = False
        Me.txtBrojDokumenta.ReadOnly = True
        Me.txtBrojDokumenta.SelectOnEnter = False
        Me.txtBrojDokumenta.Size = New System.Drawing.Size(158, 22)
        Me.txtBrojDokumenta.TabIndex = 3
        Me.txtBrojDokumenta.TabStop = False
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
        Me.txtVrstaDokumenta.Location = New System.Drawing.Point(120, 54)
        Me.txtVrstaDokumenta.MaxLength = 50
        Me.txtVrstaDokumenta.Name = "txtVrstaDokumenta"
        Me.txtVrstaDokumenta.NumberOnly = False
        Me.txtVrstaDokumenta.ReadOnly = True
        Me.txtVrstaDokumenta.SelectOnEnter = False
        Me.txtVrstaDokumenta.Size = New System.Drawing.Size(312, 22)
        Me.txtVrstaDokumenta.TabIndex = 4
        Me.txtVrstaDokumenta.TabStop = False
        Me.txtVrstaDokumenta.TotalnoBlokirano = False
        Me.txtVrstaDokumenta.UseFocusColor = True
        '
        'dtDatumKC
        '
        Me.dtDatumKC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtDatumKC.CustomFormat = "dd.MM.yyyy"
        Me.dtDatumKC.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatumKC.Location = New System.Drawing.Point(120, 78)
        Me.dtDatumKC.Name = "dtDatumKC"
        Me.dtDatumKC.Size = New System.Drawing.Size(123, 22)
        Me.dtDatumKC.TabIndex = 325
        '
        'frmKCDatum
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 156)
        Me.Controls.Add(Me.dtDatumKC)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.cmdSnimi)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.txtBrojDokumenta)
        Me.Controls.Add(Me.txtVrstaDokumenta)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKCDatum"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IZMENA DATUMA ZA PREDAJU DOPUNSKE JCI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
