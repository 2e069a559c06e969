<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmERP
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

    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents prgPrenos As System.Windows.Forms.ProgressBar
    Friend WithEvents rchIzvestajERP As System.Windows.Forms.RichTextBox
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdStop As Logistic.Controls.ButtonEx
    Friend WithEvents lblPoruka1 As System.Windows.Forms.Label
    Friend WithEvents lblPoruka2 As System.Windows.Forms.Label
    Friend WithEvents cmdStampaj As Logistic.Controls.ButtonEx
    Friend WithEvents lblNaslov As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmERP))
        Me.Line3 = New Logistic.Controls.Line
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblNaslov = New System.Windows.Forms.Label
        Me.prgPrenos = New System.Windows.Forms.ProgressBar
        Me.lblPoruka1 = New System.Windows.Forms.Label
        Me.rchIzvestajERP = New System.Windows.Forms.RichTextBox
        Me.Line1 = New Logistic.Controls.Line
        Me.cmdStop = New Logistic.Controls.ButtonEx
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.cmdStampaj = New Logistic.Controls.ButtonEx
        Me.lblPoruka2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Line3
        '
        Me.Line3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 94)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(504, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 32
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(239, Byte), CType(255, Byte))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'lblNaslov
        '
        Me.lblNaslov.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaslov.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblNaslov.Location = New System.Drawing.Point(80, 4)
        Me.lblNaslov.Name = "lblNaslov"
        Me.lblNaslov.Size = New System.Drawing.Size(324, 16)
        Me.lblNaslov.TabIndex = 166
        Me.lblNaslov.Text = "PRENOS PODATAKA U TOKU..."
        Me.lblNaslov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgPrenos
        '
        Me.prgPrenos.Location = New System.Drawing.Point(4, 72)
        Me.prgPrenos.Name = "prgPrenos"
        Me.prgPrenos.Size = New System.Drawing.Size(500, 16)
        Me.prgPrenos.TabIndex = 167
        '
        'lblPoruka1
        '
        Me.lblPoruka1.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblPoruka1.Location = New System.Drawing.Point(80, 22)
        Me.lblPoruka1.Name = "lblPoruka1"
        Me.lblPoruka1.Size = New System.Drawing.Size(422, 18)
        Me.lblPoruka1.TabIndex = 328
        '
        'rchIzvestajERP
        '
        Me.rchIzvestajERP.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(239, Byte), CType(255, Byte))
        Me.rchIzvestajERP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rchIzvestajERP.Location = New System.Drawing.Point(2, 98)
        Me.rchIzvestajERP.Name = "rchIzvestajERP"
        Me.rchIzvestajERP.ReadOnly = True
        Me.rchIzvestajERP.Size = New System.Drawing.Size(504, 240)
        Me.rchIzvestajERP.TabIndex = 329
        Me.rchIzvestajERP.Text = ""
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 340)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(504, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 32
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStop.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdStop.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdStop.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdStop.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdStop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStop.Curvature = 4
        Me.cmdStop.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdStop.DropDownMenu = Nothing
        Me.cmdStop.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStop.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdStop.Icon = Nothing
        Me.cmdStop.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdStop.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdStop.Location = New System.Drawing.Point(362, 346)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(70, 24)
        Me.cmdStop.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdStop.TabIndex = 330
        Me.cmdStop.Text = "STOP"
        Me.cmdStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(434, 346)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzlaz.TabIndex = 331
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdStampaj.Location = New System.Drawing.Point(4, 346)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Size = New System.Drawing.Size(70, 24)
        Me.cmdStampaj.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdStampaj.TabIndex = 330
        Me.cmdStampaj.Text = "Štampaj"
        Me.cmdStampaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdStampaj.Visible = False
        '
        'lblPoruka2
        '
        Me.lblPoruka2.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblPoruka2.Location = New System.Drawing.Point(80, 44)
        Me.lblPoruka2.Name = "lblPoruka2"
        Me.lblPoruka2.Size = New System.Drawing.Size(422, 18)
        Me.lblPoruka2.TabIndex = 328
        '
        'frmERP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(227, Byte), CType(239, Byte), CType(255, Byte))
        Me.ClientSize = New System.Drawing.Size(508, 376)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.rchIzvestajERP)
        Me.Controls.Add(Me.lblPoruka1)
        Me.Controls.Add(Me.prgPrenos)
        Me.Controls.Add(Me.lblNaslov)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.cmdStampaj)
        Me.Controls.Add(Me.lblPoruka2)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmERP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ELEKTRONSKA RAZMENA PODATAKA"
        Me.ResumeLayout(False)

    End Sub

End Class
