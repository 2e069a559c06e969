<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFajloviDB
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
    Friend WithEvents txtDataFajl As Logistic.Controls.TextBoxEx
    Friend WithEvents txtLogFajl As Logistic.Controls.TextBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtDataFajl = New Logistic.Controls.TextBoxEx()
        Me.txtLogFajl = New Logistic.Controls.TextBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Line5 = New Logistic.Controls.Line()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.cmdOk = New Logistic.Controls.ButtonEx()
        Me.SuspendLayout()
        '
        'txtDataFajl
        '
        Me.txtDataFajl.AcceptsEnter = False
        Me.txtDataFajl.BackColor = System.Drawing.SystemColors.Window
        Me.txtDataFajl.Blokirano = False
        Me.txtDataFajl.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtDataFajl.BrojDecimala = 0
        Me.txtDataFajl.FocusColor = System.Drawing.Color.Khaki
        Me.txtDataFajl.Location = New System.Drawing.Point(70, 4)
        Me.txtDataFajl.MaxLength = 300
        Me.txtDataFajl.Name = "txtDataFajl"
        Me.txtDataFajl.NumberOnly = False
        Me.txtDataFajl.SelectOnEnter = True
        Me.txtDataFajl.Size = New System.Drawing.Size(378, 22)
        Me.txtDataFajl.TabIndex = 1
        Me.txtDataFajl.Text = ""
        Me.txtDataFajl.TotalnoBlokirano = False
        Me.txtDataFajl.UseFocusColor = True
        '
        'txtLogFajl
        '
        Me.txtLogFajl.AcceptsEnter = False
        Me.txtLogFajl.BackColor = System.Drawing.SystemColors.Window
        Me.txtLogFajl.Blokirano = False
        Me.txtLogFajl.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtLogFajl.BrojDecimala = 0
        Me.txtLogFajl.FocusColor = System.Drawing.Color.Khaki
        Me.txtLogFajl.Location = New System.Drawing.Point(70, 28)
        Me.txtLogFajl.MaxLength = 300
        Me.txtLogFajl.Name = "txtLogFajl"
        Me.txtLogFajl.NumberOnly = False
        Me.txtLogFajl.SelectOnEnter = True
        Me.txtLogFajl.Size = New System.Drawing.Size(378, 22)
        Me.txtLogFajl.TabIndex = 2
        Me.txtLogFajl.Text = ""
        Me.txtLogFajl.TotalnoBlokirano = False
        Me.txtLogFajl.UseFocusColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(4, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 22)
        Me.Label2.TabIndex = 325
        Me.Label2.Text = "MDF fajl:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(4, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 22)
        Me.Label5.TabIndex = 324
        Me.Label5.Text = "LDF fajl:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line5
        '
        Me.Line5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line5.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line5.Horizontalna = True
        Me.Line5.Location = New System.Drawing.Point(0, 84)
        Me.Line5.Name = "Line5"
        Me.Line5.Sirina = 2
        Me.Line5.Size = New System.Drawing.Size(452, 2)
        Me.Line5.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line5.TabIndex = 328
        Me.Line5.TabStop = False
        Me.Line5.Text = "Line1"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label16.Location = New System.Drawing.Point(0, 86)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(452, 20)
        Me.Label16.TabIndex = 327
        Me.Label16.Text = "(Esc) - Izlaz"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(376, 56)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(72, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Normal1
        Me.cmdIzlaz.TabIndex = 4
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdOk.Location = New System.Drawing.Point(300, 56)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(72, 24)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Normal1
        Me.cmdOk.TabIndex = 3
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmFajloviDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(452, 106)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.txtDataFajl)
        Me.Controls.Add(Me.txtLogFajl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmdOk)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFajloviDB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FAJLOVI BAZE PODATAKA"
        Me.ResumeLayout(False)

    End Sub

End Class
