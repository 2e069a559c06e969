<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPostupakDazbine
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents dtgPostupak As Logistic.Controls.DataGridEx
    Friend WithEvents tlbAdresar As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdIzmeni As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdOk As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPostupakDazbine))
        Me.dtgPostupak = New Logistic.Controls.DataGridEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line2 = New Logistic.Controls.Line()
        Me.tlbAdresar = New Logistic.Controls.ToolBarEx()
        Me.cmdIzmeni = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdOk = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dtgPostupak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlbAdresar.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgPostupak
        '
        Me.dtgPostupak.AllowNavigation = False
        Me.dtgPostupak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dtgPostupak.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgPostupak.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgPostupak.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgPostupak.CaptionVisible = False
        Me.dtgPostupak.DataMember = ""
        Me.dtgPostupak.FlatMode = True
        Me.dtgPostupak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPostupak.ForeColor = System.Drawing.Color.Black
        Me.dtgPostupak.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPostupak.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgPostupak.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgPostupak.LinkColor = System.Drawing.Color.White
        Me.dtgPostupak.Location = New System.Drawing.Point(2, 60)
        Me.dtgPostupak.Name = "dtgPostupak"
        Me.dtgPostupak.ParentRowsVisible = False
        Me.dtgPostupak.PreferredRowHeight = 20
        Me.dtgPostupak.RowHeadersVisible = False
        Me.dtgPostupak.RowHeaderWidth = 0
        Me.dtgPostupak.Size = New System.Drawing.Size(688, 248)
        Me.dtgPostupak.TabIndex = 157
        Me.dtgPostupak.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(0, 310)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(692, 20)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "(Enter) - Izmeni stavku    (F9) - Snimi     (Esc) - Izlaz"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 308)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(692, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 161
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'tlbAdresar
        '
        Me.tlbAdresar.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbAdresar.Buttons.Add(Me.cmdIzmeni)
        Me.tlbAdresar.Buttons.Add(Me.ToolbarButtonEx1)
        Me.tlbAdresar.Buttons.Add(Me.cmdSnimi)
        Me.tlbAdresar.Buttons.Add(Me.cmdOk)
        Me.tlbAdresar.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbAdresar.Controls.Add(Me.cmdIzmeni)
        Me.tlbAdresar.Controls.Add(Me.ToolbarButtonEx1)
        Me.tlbAdresar.Controls.Add(Me.cmdSnimi)
        Me.tlbAdresar.Controls.Add(Me.cmdOk)
        Me.tlbAdresar.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbAdresar.Image = Nothing
        Me.tlbAdresar.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbAdresar.Location = New System.Drawing.Point(0, 0)
        Me.tlbAdresar.Name = "tlbAdresar"
        Me.tlbAdresar.Size = New System.Drawing.Size(692, 58)
        Me.tlbAdresar.TabIndex = 162
        '
        'cmdIzmeni
        '
        Me.cmdIzmeni.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdIzmeni.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdIzmeni.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzmeni.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdIzmeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzmeni.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIzmeni.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdIzmeni.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzmeni.ForeColor2 = System.Drawing.Color.White
        Me.cmdIzmeni.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzmeni.Icon = CType(resources.GetObject("cmdIzmeni.Icon"), System.Drawing.Icon)
        Me.cmdIzmeni.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzmeni.Image = CType(resources.GetObject("cmdIzmeni.Image"), System.Drawing.Image)
        Me.cmdIzmeni.Location = New System.Drawing.Point(0, 0)
        Me.cmdIzmeni.Name = "cmdIzmeni"
        Me.cmdIzmeni.Pushed = False
        Me.cmdIzmeni.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzmeni.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzmeni.TabIndex = 4
        Me.cmdIzmeni.TabStop = False
        Me.cmdIzmeni.Text = "Izmeni"
        Me.ToolTip1.SetToolTip(Me.cmdIzmeni, "Izmeni podešavanja za izabranu stavku.")
        '
        'ToolbarButtonEx1
        '
        Me.ToolbarButtonEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx1.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ToolbarButtonEx1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Icon = Nothing
        Me.ToolbarButtonEx1.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.Image = Nothing
        Me.ToolbarButtonEx1.Location = New System.Drawing.Point(52, 0)
        Me.ToolbarButtonEx1.Name = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Pushed = False
        Me.ToolbarButtonEx1.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.ToolbarButtonEx1.TabIndex = 7
        Me.ToolbarButtonEx1.TabStop = False
        Me.ToolbarButtonEx1.Text = "ToolbarButtonEx1"
        '
        'cmdSnimi
        '
        Me.cmdSnimi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdSnimi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdSnimi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdSnimi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdSnimi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSnimi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSnimi.ForeColor2 = System.Drawing.Color.White
        Me.cmdSnimi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.Icon = CType(resources.GetObject("cmdSnimi.Icon"), System.Drawing.Icon)
        Me.cmdSnimi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSnimi.Image = CType(resources.GetObject("cmdSnimi.Image"), System.Drawing.Image)
        Me.cmdSnimi.Location = New System.Drawing.Point(56, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdSnimi.TabIndex = 6
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        Me.ToolTip1.SetToolTip(Me.cmdSnimi, "Snimi podešavanja.")
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdOk.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdOk.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdOk.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOk.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOk.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOk.ForeColor2 = System.Drawing.Color.White
        Me.cmdOk.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOk.Icon = CType(resources.GetObject("cmdOk.Icon"), System.Drawing.Icon)
        Me.cmdOk.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdOk.Image = CType(resources.GetObject("cmdOk.Image"), System.Drawing.Image)
        Me.cmdOk.Location = New System.Drawing.Point(108, 0)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Pushed = False
        Me.cmdOk.Size = New System.Drawing.Size(52, 56)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdOk.TabIndex = 8
        Me.cmdOk.TabStop = False
        Me.cmdOk.Text = "Ok"
        Me.ToolTip1.SetToolTip(Me.cmdOk, "Potvrdi podešavanja samo za tekući obračun.")
        '
        'frmPostupakDazbine
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(692, 330)
        Me.Controls.Add(Me.tlbAdresar)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtgPostupak)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPostupakDazbine"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PODEŠAVANJE DAŽBINA KOJE SE OBRAČUNAVAJU ZA POSTUPAK"
        CType(Me.dtgPostupak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlbAdresar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
