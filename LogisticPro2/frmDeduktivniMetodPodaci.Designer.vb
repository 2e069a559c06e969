<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeduktivniMetodPodaci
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Line128 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPDV As System.Windows.Forms.Label
    Friend WithEvents lblAkciza As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCarina As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblKurs As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents txtVPMarza As Logistic.Controls.TextBoxEx
    Friend WithEvents txtMPMarza As Logistic.Controls.TextBoxEx
    Friend WithEvents lblCenaKUValuta As System.Windows.Forms.Label
    Friend WithEvents txtMPCena As Logistic.Controls.TextBoxEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBrojKomada As Logistic.Controls.TextBoxEx

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtVPMarza = New Logistic.Controls.TextBoxEx()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Line128 = New Logistic.Controls.Line()
        Me.txtMPMarza = New Logistic.Controls.TextBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCenaKUValuta = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdOk = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtMPCena = New Logistic.Controls.TextBoxEx()
        Me.txtBrojKomada = New Logistic.Controls.TextBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblPDV = New System.Windows.Forms.Label()
        Me.lblAkciza = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblCarina = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblKurs = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtVPMarza
        '
        Me.txtVPMarza.AcceptsEnter = False
        Me.txtVPMarza.BackColor = System.Drawing.SystemColors.Window
        Me.txtVPMarza.Blokirano = False
        Me.txtVPMarza.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtVPMarza.BojaGreska = System.Drawing.Color.Red
        Me.txtVPMarza.BrojDecimala = 2
        Me.txtVPMarza.FocusColor = System.Drawing.SystemColors.Window
        Me.txtVPMarza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVPMarza.Greska = False
        Me.txtVPMarza.Location = New System.Drawing.Point(100, 60)
        Me.txtVPMarza.Name = "txtVPMarza"
        Me.txtVPMarza.NumberOnly = True
        Me.txtVPMarza.SelectOnEnter = False
        Me.txtVPMarza.Size = New System.Drawing.Size(136, 22)
        Me.txtVPMarza.TabIndex = 2
        Me.txtVPMarza.Text = "1,12"
        Me.txtVPMarza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTip.SetToolTip(Me.txtVPMarza, "Polje za upis šifre iz šifarnika.")
        Me.txtVPMarza.TotalnoBlokirano = False
        Me.txtVPMarza.UseFocusColor = False
        '
        'Label211
        '
        Me.Label211.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label211.Location = New System.Drawing.Point(5, 60)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(95, 22)
        Me.Label211.TabIndex = 279
        Me.Label211.Text = "VP marža:"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label212
        '
        Me.Label212.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label212.Location = New System.Drawing.Point(5, 84)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(95, 22)
        Me.Label212.TabIndex = 281
        Me.Label212.Text = "MP marža:"
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line128
        '
        Me.Line128.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line128.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line128.Horizontalna = True
        Me.Line128.Location = New System.Drawing.Point(3, 32)
        Me.Line128.Name = "Line128"
        Me.Line128.Sirina = 1
        Me.Line128.Size = New System.Drawing.Size(393, 1)
        Me.Line128.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line128.TabIndex = 287
        Me.Line128.TabStop = False
        Me.Line128.Text = "Line1"
        '
        'txtMPMarza
        '
        Me.txtMPMarza.AcceptsEnter = False
        Me.txtMPMarza.BackColor = System.Drawing.SystemColors.Window
        Me.txtMPMarza.Blokirano = False
        Me.txtMPMarza.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMPMarza.BojaGreska = System.Drawing.Color.Red
        Me.txtMPMarza.BrojDecimala = 2
        Me.txtMPMarza.FocusColor = System.Drawing.SystemColors.Window
        Me.txtMPMarza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMPMarza.Greska = False
        Me.txtMPMarza.Location = New System.Drawing.Point(100, 84)
        Me.txtMPMarza.Name = "txtMPMarza"
        Me.txtMPMarza.NumberOnly = True
        Me.txtMPMarza.SelectOnEnter = False
        Me.txtMPMarza.Size = New System.Drawing.Size(136, 22)
        Me.txtMPMarza.TabIndex = 3
        Me.txtMPMarza.Text = "1,08"
        Me.txtMPMarza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTip.SetToolTip(Me.txtMPMarza, "Polje za upis naziva iz šifarnika.")
        Me.txtMPMarza.TotalnoBlokirano = False
        Me.txtMPMarza.UseFocusColor = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(5, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 22)
        Me.Label1.TabIndex = 282
        Me.Label1.Text = "Cena/KU (Val.):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Location = New System.Drawing.Point(5, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 22)
        Me.Label2.TabIndex = 283
        Me.Label2.Text = "MP cena (RSD):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCenaKUValuta
        '
        Me.lblCenaKUValuta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCenaKUValuta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblCenaKUValuta.Location = New System.Drawing.Point(98, 8)
        Me.lblCenaKUValuta.Name = "lblCenaKUValuta"
        Me.lblCenaKUValuta.Size = New System.Drawing.Size(136, 22)
        Me.lblCenaKUValuta.TabIndex = 282
        Me.lblCenaKUValuta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 260)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(399, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 291
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 262)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(399, 23)
        Me.Label4.TabIndex = 290
        Me.Label4.Text = "(ENTER) - Ok    (Esc) - Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdOk.Location = New System.Drawing.Point(255, 233)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(70, 24)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdOk.TabIndex = 300
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TTip.SetToolTip(Me.cmdOk, "Snimi podatke.")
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(327, 233)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzlaz.TabIndex = 309
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TTip.SetToolTip(Me.cmdIzlaz, "Izlaz bez snimanja.")
        '
        'txtMPCena
        '
        Me.txtMPCena.AcceptsEnter = False
        Me.txtMPCena.BackColor = System.Drawing.SystemColors.Window
        Me.txtMPCena.Blokirano = False
        Me.txtMPCena.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMPCena.BojaGreska = System.Drawing.Color.Red
        Me.txtMPCena.BrojDecimala = 2
        Me.txtMPCena.FocusColor = System.Drawing.SystemColors.Window
        Me.txtMPCena.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMPCena.Greska = False
        Me.txtMPCena.Location = New System.Drawing.Point(100, 36)
        Me.txtMPCena.Name = "txtMPCena"
        Me.txtMPCena.NumberOnly = True
        Me.txtMPCena.SelectOnEnter = False
        Me.txtMPCena.Size = New System.Drawing.Size(136, 22)
        Me.txtMPCena.TabIndex = 1
        Me.txtMPCena.Text = "0"
        Me.txtMPCena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTip.SetToolTip(Me.txtMPCena, "Polje za upis šifre iz šifarnika.")
        Me.txtMPCena.TotalnoBlokirano = False
        Me.txtMPCena.UseFocusColor = False
        '
        'txtBrojKomada
        '
        Me.txtBrojKomada.AcceptsEnter = False
        Me.txtBrojKomada.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojKomada.Blokirano = False
        Me.txtBrojKomada.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojKomada.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojKomada.BrojDecimala = 2
        Me.txtBrojKomada.FocusColor = System.Drawing.SystemColors.Window
        Me.txtBrojKomada.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojKomada.Greska = False
        Me.txtBrojKomada.Location = New System.Drawing.Point(100, 108)
        Me.txtBrojKomada.Name = "txtBrojKomada"
        Me.txtBrojKomada.NumberOnly = True
        Me.txtBrojKomada.SelectOnEnter = False
        Me.txtBrojKomada.Size = New System.Drawing.Size(136, 22)
        Me.txtBrojKomada.TabIndex = 4
        Me.txtBrojKomada.Text = "0"
        Me.txtBrojKomada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TTip.SetToolTip(Me.txtBrojKomada, "Polje za upis naziva iz šifarnika.")
        Me.txtBrojKomada.TotalnoBlokirano = False
        Me.txtBrojKomada.UseFocusColor = False
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(5, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 22)
        Me.Label3.TabIndex = 282
        Me.Label3.Text = "PDV:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPDV
        '
        Me.lblPDV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPDV.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblPDV.Location = New System.Drawing.Point(100, 134)
        Me.lblPDV.Name = "lblPDV"
        Me.lblPDV.Size = New System.Drawing.Size(136, 22)
        Me.lblPDV.TabIndex = 282
        Me.lblPDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAkciza
        '
        Me.lblAkciza.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblAkciza.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblAkciza.Location = New System.Drawing.Point(100, 158)
        Me.lblAkciza.Name = "lblAkciza"
        Me.lblAkciza.Size = New System.Drawing.Size(136, 22)
        Me.lblAkciza.TabIndex = 282
        Me.lblAkciza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label7.Location = New System.Drawing.Point(5, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 22)
        Me.Label7.TabIndex = 282
        Me.Label7.Text = "Akciza:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCarina
        '
        Me.lblCarina.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCarina.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblCarina.Location = New System.Drawing.Point(100, 182)
        Me.lblCarina.Name = "lblCarina"
        Me.lblCarina.Size = New System.Drawing.Size(136, 22)
        Me.lblCarina.TabIndex = 282
        Me.lblCarina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(5, 182)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 22)
        Me.Label9.TabIndex = 282
        Me.Label9.Text = "Carina:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label10.Location = New System.Drawing.Point(5, 206)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 22)
        Me.Label10.TabIndex = 282
        Me.Label10.Text = "Kurs:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKurs
        '
        Me.lblKurs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKurs.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblKurs.Location = New System.Drawing.Point(100, 206)
        Me.lblKurs.Name = "lblKurs"
        Me.lblKurs.Size = New System.Drawing.Size(136, 22)
        Me.lblKurs.TabIndex = 282
        Me.lblKurs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(4, 132)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(393, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 287
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(2, 228)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(393, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line2.TabIndex = 287
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(4, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 22)
        Me.Label5.TabIndex = 281
        Me.Label5.Text = "Broj kom./pak.:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDeduktivniMetodPodaci
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(399, 285)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtVPMarza)
        Me.Controls.Add(Me.Label211)
        Me.Controls.Add(Me.Label212)
        Me.Controls.Add(Me.Line128)
        Me.Controls.Add(Me.txtMPMarza)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblCenaKUValuta)
        Me.Controls.Add(Me.txtMPCena)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPDV)
        Me.Controls.Add(Me.lblAkciza)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblCarina)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblKurs)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBrojKomada)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeduktivniMetodPodaci"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PODACI ZA PRIMENU DEDUKTIVNOG METODA"
        Me.ResumeLayout(False)

    End Sub
End Class
