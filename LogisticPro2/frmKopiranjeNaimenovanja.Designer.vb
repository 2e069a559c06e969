<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKopiranjeNaimenovanja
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
    Friend WithEvents tlbAdresar As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdIzbor As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents dtgNaimenovanja As Logistic.Controls.DataGridEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmdBrisiSve As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmKopiranjeNaimenovanja))
        Me.tlbAdresar = New Logistic.Controls.ToolBarEx()
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBrisiSve = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdIzbor = New Logistic.Controls.ToolbarButtonEx()
        Me.dtgNaimenovanja = New Logistic.Controls.DataGridEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlbAdresar.SuspendLayout()
        CType(Me.dtgNaimenovanja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlbAdresar
        '
        Me.tlbAdresar.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbAdresar.Buttons.Add(Me.cmdBrisi)
        Me.tlbAdresar.Buttons.Add(Me.cmdBrisiSve)
        Me.tlbAdresar.Buttons.Add(Me.ToolbarButtonEx1)
        Me.tlbAdresar.Buttons.Add(Me.cmdIzbor)
        Me.tlbAdresar.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbAdresar.Controls.Add(Me.cmdBrisi)
        Me.tlbAdresar.Controls.Add(Me.cmdBrisiSve)
        Me.tlbAdresar.Controls.Add(Me.ToolbarButtonEx1)
        Me.tlbAdresar.Controls.Add(Me.cmdIzbor)
        Me.tlbAdresar.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbAdresar.Image = Nothing
        Me.tlbAdresar.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbAdresar.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbAdresar.Location = New System.Drawing.Point(0, 0)
        Me.tlbAdresar.Name = "tlbAdresar"
        Me.tlbAdresar.Size = New System.Drawing.Size(688, 58)
        Me.tlbAdresar.TabIndex = 27
        '
        'cmdBrisi
        '
        Me.cmdBrisi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdBrisi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdBrisi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBrisi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdBrisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdBrisi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBrisi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisi.ForeColor2 = System.Drawing.Color.White
        Me.cmdBrisi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisi.Icon = CType(resources.GetObject("cmdBrisi.Icon"), System.Drawing.Icon)
        Me.cmdBrisi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBrisi.Image = CType(resources.GetObject("cmdBrisi.Image"), System.Drawing.Image)
        Me.cmdBrisi.Location = New System.Drawing.Point(0, 0)
        Me.cmdBrisi.Name = "cmdBrisi"
        Me.cmdBrisi.Pushed = False
        Me.cmdBrisi.Size = New System.Drawing.Size(52, 56)
        Me.cmdBrisi.Style = Logistic.Controls.ButtonStyle.Classic
        Me.cmdBrisi.TabIndex = 4
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
        Me.TTip.SetToolTip(Me.cmdBrisi, "Briši naimenovanje iz liste kopiranih.")
        '
        'cmdBrisiSve
        '
        Me.cmdBrisiSve.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdBrisiSve.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdBrisiSve.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdBrisiSve.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdBrisiSve.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisiSve.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdBrisiSve.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdBrisiSve.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisiSve.ForeColor2 = System.Drawing.Color.White
        Me.cmdBrisiSve.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisiSve.Icon = CType(resources.GetObject("cmdBrisiSve.Icon"), System.Drawing.Icon)
        Me.cmdBrisiSve.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBrisiSve.Image = CType(resources.GetObject("cmdBrisiSve.Image"), System.Drawing.Image)
        Me.cmdBrisiSve.Location = New System.Drawing.Point(52, 0)
        Me.cmdBrisiSve.Name = "cmdBrisiSve"
        Me.cmdBrisiSve.Pushed = False
        Me.cmdBrisiSve.Size = New System.Drawing.Size(52, 56)
        Me.cmdBrisiSve.Style = Logistic.Controls.ButtonStyle.Classic
        Me.cmdBrisiSve.TabIndex = 8
        Me.cmdBrisiSve.TabStop = False
        Me.cmdBrisiSve.Text = "Briši sve"
        Me.TTip.SetToolTip(Me.cmdBrisiSve, "Isprazni listu kopiranih naimenovanja.")
        '
        'ToolbarButtonEx1
        '
        Me.ToolbarButtonEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx1.BorderColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.ClickColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolbarButtonEx1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.ForeColor2 = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.HoverColor = System.Drawing.Color.Empty
        Me.ToolbarButtonEx1.Icon = Nothing
        Me.ToolbarButtonEx1.IconSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.Image = Nothing
        Me.ToolbarButtonEx1.Location = New System.Drawing.Point(104, 0)
        Me.ToolbarButtonEx1.Name = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Pushed = False
        Me.ToolbarButtonEx1.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.ToolbarButtonEx1.TabIndex = 9
        Me.ToolbarButtonEx1.TabStop = False
        Me.ToolbarButtonEx1.Text = "ToolbarButtonEx1"
        '
        'cmdIzbor
        '
        Me.cmdIzbor.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdIzbor.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdIzbor.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzbor.ClickColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdIzbor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzbor.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIzbor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdIzbor.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzbor.ForeColor2 = System.Drawing.Color.White
        Me.cmdIzbor.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzbor.Icon = CType(resources.GetObject("cmdIzbor.Icon"), System.Drawing.Icon)
        Me.cmdIzbor.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzbor.Image = CType(resources.GetObject("cmdIzbor.Image"), System.Drawing.Image)
        Me.cmdIzbor.Location = New System.Drawing.Point(108, 0)
        Me.cmdIzbor.Name = "cmdIzbor"
        Me.cmdIzbor.Pushed = False
        Me.cmdIzbor.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzbor.Style = Logistic.Controls.ButtonStyle.Classic
        Me.cmdIzbor.TabIndex = 7
        Me.cmdIzbor.TabStop = False
        Me.cmdIzbor.Text = "Izbor"
        Me.TTip.SetToolTip(Me.cmdIzbor, "Izaberi naimenovanje za prenos na deklaraciju.")
        '
        'dtgNaimenovanja
        '
        Me.dtgNaimenovanja.AllowNavigation = False
        Me.dtgNaimenovanja.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgNaimenovanja.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgNaimenovanja.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgNaimenovanja.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgNaimenovanja.CaptionVisible = False
        Me.dtgNaimenovanja.DataMember = ""
        Me.dtgNaimenovanja.FlatMode = True
        Me.dtgNaimenovanja.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgNaimenovanja.ForeColor = System.Drawing.Color.Black
        Me.dtgNaimenovanja.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgNaimenovanja.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgNaimenovanja.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgNaimenovanja.LinkColor = System.Drawing.Color.White
        Me.dtgNaimenovanja.Location = New System.Drawing.Point(2, 60)
        Me.dtgNaimenovanja.Name = "dtgNaimenovanja"
        Me.dtgNaimenovanja.ParentRowsVisible = False
        Me.dtgNaimenovanja.PreferredRowHeight = 20
        Me.dtgNaimenovanja.ReadOnly = True
        Me.dtgNaimenovanja.RowHeadersVisible = False
        Me.dtgNaimenovanja.RowHeaderWidth = 0
        Me.dtgNaimenovanja.Size = New System.Drawing.Size(684, 262)
        Me.dtgNaimenovanja.TabIndex = 28
        Me.dtgNaimenovanja.TabStop = False
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 323)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(688, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 31
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 325)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(688, 23)
        Me.lblStatus.TabIndex = 30
        Me.lblStatus.Text = "(Enter) Izbor     (F8) Briši    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmKopiranjeNaimenovanja
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(688, 348)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.dtgNaimenovanja)
        Me.Controls.Add(Me.tlbAdresar)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKopiranjeNaimenovanja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KOPIRANJE NAIMENOVANJA"
        Me.tlbAdresar.ResumeLayout(False)
        CType(Me.dtgNaimenovanja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
End Class
