Partial Public Class frmRegistracija
    Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents pnlDatumInterval As Logistic.Controls.PanelEx
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSerijskiBroj As System.Windows.Forms.TextBox
    Friend WithEvents txtAktivacioniKod As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRegistracija))
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSerijskiBroj = New System.Windows.Forms.TextBox
        Me.txtAktivacioniKod = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlDatumInterval = New Logistic.Controls.PanelEx
        Me.cmdOk = New Logistic.Controls.ButtonEx
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnlDatumInterval.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(6, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(324, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Serijski broj:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSerijskiBroj
        '
        Me.txtSerijskiBroj.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSerijskiBroj.Location = New System.Drawing.Point(6, 28)
        Me.txtSerijskiBroj.MaxLength = 32
        Me.txtSerijskiBroj.Name = "txtSerijskiBroj"
        Me.txtSerijskiBroj.ReadOnly = True
        Me.txtSerijskiBroj.Size = New System.Drawing.Size(324, 22)
        Me.txtSerijskiBroj.TabIndex = 2
        Me.txtSerijskiBroj.Text = ""
        Me.txtSerijskiBroj.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAktivacioniKod
        '
        Me.txtAktivacioniKod.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtAktivacioniKod.Location = New System.Drawing.Point(6, 76)
        Me.txtAktivacioniKod.MaxLength = 64
        Me.txtAktivacioniKod.Name = "txtAktivacioniKod"
        Me.txtAktivacioniKod.Size = New System.Drawing.Size(324, 22)
        Me.txtAktivacioniKod.TabIndex = 1
        Me.txtAktivacioniKod.Text = ""
        Me.txtAktivacioniKod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(6, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(324, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Aktivacioni kod:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDatumInterval
        '
        Me.pnlDatumInterval.BackColor = System.Drawing.Color.AliceBlue
        Me.pnlDatumInterval.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.pnlDatumInterval.BackgroundImage = CType(resources.GetObject("pnlDatumInterval.BackgroundImage"), System.Drawing.Image)
        Me.pnlDatumInterval.BorderColor = System.Drawing.Color.Gray
        Me.pnlDatumInterval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDatumInterval.BorderWidth = 2
        Me.pnlDatumInterval.Controls.Add(Me.txtSerijskiBroj)
        Me.pnlDatumInterval.Controls.Add(Me.Label1)
        Me.pnlDatumInterval.Controls.Add(Me.Label2)
        Me.pnlDatumInterval.Controls.Add(Me.txtAktivacioniKod)
        Me.pnlDatumInterval.Curvature = 4
        Me.pnlDatumInterval.GradientMode = Logistic.Controls.LinearGradientMode.ForwardDiagonal
        Me.pnlDatumInterval.Location = New System.Drawing.Point(2, 78)
        Me.pnlDatumInterval.Name = "pnlDatumInterval"
        Me.pnlDatumInterval.Size = New System.Drawing.Size(336, 110)
        Me.pnlDatumInterval.TabIndex = 12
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
        Me.cmdOk.Location = New System.Drawing.Point(182, 196)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(74, 24)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdOk.TabIndex = 14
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(262, 196)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(74, 24)
        Me.cmdIzlaz.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzlaz.TabIndex = 15
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(4, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(332, 66)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Da bi ste program mogli da koristite morate izvršiti aktivaciju. Aktivacija progr" & _
        "ama se vrši unošenjem aktivacionog koda koji odgovara dobijenom serijskom broju." & _
        " Za dobijanje aktivacionog koda kontaktirajte proizvođača."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRegistracija
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(340, 228)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.pnlDatumInterval)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistracija"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AKTIVACIJA PROGRAMA"
        Me.pnlDatumInterval.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
