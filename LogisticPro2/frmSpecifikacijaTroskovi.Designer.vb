Partial Public Class frmSpecifikacijaTroskovi
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    Friend WithEvents tlbNalog As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdDodaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator3 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdOk As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents dtgTroskovi As Logistic.Controls.DataGridEx
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSpecifikacijaTroskovi))
        Me.tlbNalog = New Logistic.Controls.ToolBarEx()
        Me.cmdDodaj = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator3 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdOk = New Logistic.Controls.ToolbarButtonEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.dtgTroskovi = New Logistic.Controls.DataGridEx()
        Me.tlbNalog.SuspendLayout()
        CType(Me.dtgTroskovi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlbNalog
        '
        Me.tlbNalog.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbNalog.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbNalog.Buttons.Add(Me.cmdDodaj)
        Me.tlbNalog.Buttons.Add(Me.cmdBrisi)
        Me.tlbNalog.Buttons.Add(Me.Separator3)
        Me.tlbNalog.Buttons.Add(Me.cmdOk)
        Me.tlbNalog.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbNalog.Controls.Add(Me.cmdDodaj)
        Me.tlbNalog.Controls.Add(Me.cmdBrisi)
        Me.tlbNalog.Controls.Add(Me.Separator3)
        Me.tlbNalog.Controls.Add(Me.cmdOk)
        Me.tlbNalog.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbNalog.Image = CType(resources.GetObject("tlbNalog.Image"), System.Drawing.Image)
        Me.tlbNalog.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbNalog.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbNalog.Location = New System.Drawing.Point(0, 0)
        Me.tlbNalog.Name = "tlbNalog"
        Me.tlbNalog.Size = New System.Drawing.Size(544, 58)
        Me.tlbNalog.TabIndex = 297
        '
        'cmdDodaj
        '
        Me.cmdDodaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdDodaj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdDodaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdDodaj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdDodaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDodaj.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdDodaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdDodaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdDodaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdDodaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdDodaj.Icon = CType(resources.GetObject("cmdDodaj.Icon"), System.Drawing.Icon)
        Me.cmdDodaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdDodaj.Image = CType(resources.GetObject("cmdDodaj.Image"), System.Drawing.Image)
        Me.cmdDodaj.Location = New System.Drawing.Point(0, 0)
        Me.cmdDodaj.Name = "cmdDodaj"
        Me.cmdDodaj.Pushed = False
        Me.cmdDodaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdDodaj.Style = Logistic.Controls.ButtonStyle.ButtonWithTextAndIcon
        Me.cmdDodaj.TabIndex = 5
        Me.cmdDodaj.TabStop = False
        Me.cmdDodaj.Text = "Dodaj"
        '
        'cmdBrisi
        '
        Me.cmdBrisi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdBrisi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdBrisi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBrisi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdBrisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisi.DefaulSize = New System.Drawing.Size(52, 56)
        Me.cmdBrisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBrisi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisi.ForeColor2 = System.Drawing.Color.White
        Me.cmdBrisi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisi.Icon = CType(resources.GetObject("cmdBrisi.Icon"), System.Drawing.Icon)
        Me.cmdBrisi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBrisi.Image = CType(resources.GetObject("cmdBrisi.Image"), System.Drawing.Image)
        Me.cmdBrisi.Location = New System.Drawing.Point(52, 0)
        Me.cmdBrisi.Name = "cmdBrisi"
        Me.cmdBrisi.Pushed = False
        Me.cmdBrisi.Size = New System.Drawing.Size(52, 56)
        Me.cmdBrisi.Style = Logistic.Controls.ButtonStyle.ButtonWithTextAndIcon
        Me.cmdBrisi.TabIndex = 6
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
        '
        'Separator3
        '
        Me.Separator3.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator3.BorderColor = System.Drawing.Color.Empty
        Me.Separator3.ClickColor = System.Drawing.Color.Empty
        Me.Separator3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Separator3.DefaulSize = New System.Drawing.Size(52, 56)
        Me.Separator3.ForeColor2 = System.Drawing.Color.Empty
        Me.Separator3.HoverColor = System.Drawing.Color.Empty
        Me.Separator3.Icon = Nothing
        Me.Separator3.IconSize = New System.Drawing.Size(32, 32)
        Me.Separator3.Image = Nothing
        Me.Separator3.Location = New System.Drawing.Point(104, 0)
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Pushed = False
        Me.Separator3.Size = New System.Drawing.Size(4, 56)
        Me.Separator3.Style = Logistic.Controls.ButtonStyle.SeparatorButtonV
        Me.Separator3.TabIndex = 11
        Me.Separator3.TabStop = False
        Me.Separator3.Text = "Separator3"
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdOk.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdOk.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdOk.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOk.DefaulSize = New System.Drawing.Size(52, 56)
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
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.ButtonWithTextAndIcon
        Me.cmdOk.TabIndex = 7
        Me.cmdOk.TabStop = False
        Me.cmdOk.Text = "OK"
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 258)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(544, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 301
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 260)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(544, 20)
        Me.lblStatus.TabIndex = 300
        Me.lblStatus.Text = "(Esc) - Izlaz    (F4) - Šifarnik, Kalkulator, Tarifa    (F9) - Snimi"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtgTroskovi
        '
        Me.dtgTroskovi.AllowNavigation = False
        Me.dtgTroskovi.AllowSorting = False
        Me.dtgTroskovi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgTroskovi.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgTroskovi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgTroskovi.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgTroskovi.CaptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgTroskovi.CaptionVisible = False
        Me.dtgTroskovi.DataMember = ""
        Me.dtgTroskovi.FlatMode = True
        Me.dtgTroskovi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgTroskovi.ForeColor = System.Drawing.Color.Black
        Me.dtgTroskovi.HeaderFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgTroskovi.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgTroskovi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgTroskovi.LinkColor = System.Drawing.Color.White
        Me.dtgTroskovi.Location = New System.Drawing.Point(2, 60)
        Me.dtgTroskovi.Name = "dtgTroskovi"
        Me.dtgTroskovi.ParentRowsVisible = False
        Me.dtgTroskovi.PreferredRowHeight = 20
        Me.dtgTroskovi.ReadOnly = True
        Me.dtgTroskovi.RowHeadersVisible = False
        Me.dtgTroskovi.RowHeaderWidth = 0
        Me.dtgTroskovi.Size = New System.Drawing.Size(540, 196)
        Me.dtgTroskovi.TabIndex = 302
        '
        'frmSpecifikacijaTroskovi
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(544, 280)
        Me.Controls.Add(Me.dtgTroskovi)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.tlbNalog)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpecifikacijaTroskovi"
        Me.Text = "SPECIFIKACIJA - TROŠKOVI"
        Me.tlbNalog.ResumeLayout(False)
        CType(Me.dtgTroskovi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
