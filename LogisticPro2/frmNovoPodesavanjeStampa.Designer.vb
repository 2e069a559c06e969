<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNovoPodesavanjeStampa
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

    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOK As Logistic.Controls.ButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents lblVrstaPosla As System.Windows.Forms.Label
    Friend WithEvents txtNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents TTip As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.cmdOK = New Logistic.Controls.ButtonEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNaziv = New Logistic.Controls.TextBoxEx()
        Me.Line1 = New Logistic.Controls.Line()
        Me.lblVrstaPosla = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(220, 52)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(70, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Yamaha
        Me.cmdIzlaz.TabIndex = 2
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TTip.SetToolTip(Me.cmdIzlaz, "Izlaz bez snimanja.")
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
        Me.cmdOK.Location = New System.Drawing.Point(148, 52)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(70, 24)
        Me.cmdOK.Style = Logistic.Controls.ButtonStyle.Yamaha
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Ok"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TTip.SetToolTip(Me.cmdOK, "Snimi.")
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 80)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(292, 2)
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
        Me.Label4.Location = New System.Drawing.Point(0, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(292, 18)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "(Enter) Ok    (Esc) Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNaziv
        '
        Me.txtNaziv.AcceptsEnter = False
        Me.txtNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaziv.Blokirano = False
        Me.txtNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaziv.BrojDecimala = 0
        Me.txtNaziv.FocusColor = System.Drawing.Color.PaleGoldenrod
        Me.txtNaziv.Location = New System.Drawing.Point(2, 24)
        Me.txtNaziv.MaxLength = 100
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.NumberOnly = False
        Me.txtNaziv.SelectOnEnter = True
        Me.txtNaziv.Size = New System.Drawing.Size(288, 22)
        Me.txtNaziv.TabIndex = 0
        Me.txtNaziv.Text = ""
        Me.TTip.SetToolTip(Me.txtNaziv, "Unesite naziv za novo podešavanje.")
        Me.txtNaziv.UseFocusColor = True
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 48)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(288, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 24
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'lblVrstaPosla
        '
        Me.lblVrstaPosla.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblVrstaPosla.Location = New System.Drawing.Point(2, 6)
        Me.lblVrstaPosla.Name = "lblVrstaPosla"
        Me.lblVrstaPosla.Size = New System.Drawing.Size(202, 18)
        Me.lblVrstaPosla.TabIndex = 25
        Me.lblVrstaPosla.Text = "Unesite naziv za novo podešavanje:"
        '
        'frmNovoPodesavanjeStampa
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 100)
        Me.Controls.Add(Me.lblVrstaPosla)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNovoPodesavanjeStampa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NOVO PODEŠAVANJE ZA ŠTAMPU"
        Me.ResumeLayout(False)

    End Sub

End Class
