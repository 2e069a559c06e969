<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmERPPrimalac
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tlbPrimalac As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdIzbor As Logistic.Controls.ToolbarButtonEx

    'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmERPPrimalac))
        Me.dtgOrgJed = New Logistic.Controls.DataGridEx()
        Me.tlbPrimalac = New Logistic.Controls.ToolBarEx()
        Me.cmdIzbor = New Logistic.Controls.ToolbarButtonEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Line1 = New Logistic.Controls.Line()
        Me.txtIDFilter = New Logistic.Controls.TextBoxEx()
        Me.txtNazivFilter = New Logistic.Controls.TextBoxEx()
        Me.txtMestoFilter = New Logistic.Controls.TextBoxEx()
        Me.SplitterEx1 = New Logistic.Controls.SplitterEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dtgPrimalac = New Logistic.Controls.DataGridEx()
        CType(Me.dtgOrgJed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlbPrimalac.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dtgPrimalac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtgOrgJed
        '
        Me.dtgOrgJed.AllowNavigation = False
        Me.dtgOrgJed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dtgOrgJed.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgOrgJed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgOrgJed.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgOrgJed.CaptionVisible = False
        Me.dtgOrgJed.DataMember = ""
        Me.dtgOrgJed.FlatMode = True
        Me.dtgOrgJed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgOrgJed.ForeColor = System.Drawing.Color.Black
        Me.dtgOrgJed.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgOrgJed.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgOrgJed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgOrgJed.LinkColor = System.Drawing.Color.White
        Me.dtgOrgJed.Location = New System.Drawing.Point(2, 2)
        Me.dtgOrgJed.Name = "dtgOrgJed"
        Me.dtgOrgJed.ParentRowsVisible = False
        Me.dtgOrgJed.PreferredRowHeight = 20
        Me.dtgOrgJed.ReadOnly = True
        Me.dtgOrgJed.RowHeadersVisible = False
        Me.dtgOrgJed.RowHeaderWidth = 0
        Me.dtgOrgJed.Size = New System.Drawing.Size(496, 180)
        Me.dtgOrgJed.TabIndex = 28
        Me.dtgOrgJed.TabStop = False
        '
        'tlbPrimalac
        '
        Me.tlbPrimalac.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbPrimalac.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbPrimalac.Buttons.Add(Me.cmdIzbor)
        Me.tlbPrimalac.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbPrimalac.Controls.Add(Me.cmdIzbor)
        Me.tlbPrimalac.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbPrimalac.Image = Nothing
        Me.tlbPrimalac.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbPrimalac.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbPrimalac.Location = New System.Drawing.Point(0, 0)
        Me.tlbPrimalac.Name = "tlbPrimalac"
        Me.tlbPrimalac.Size = New System.Drawing.Size(500, 58)
        Me.tlbPrimalac.TabIndex = 29
        '
        'cmdIzbor
        '
        Me.cmdIzbor.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdIzbor.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdIzbor.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzbor.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdIzbor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzbor.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdIzbor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdIzbor.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzbor.ForeColor2 = System.Drawing.Color.White
        Me.cmdIzbor.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzbor.Icon = CType(resources.GetObject("cmdIzbor.Icon"), System.Drawing.Icon)
        Me.cmdIzbor.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdIzbor.Image = CType(resources.GetObject("cmdIzbor.Image"), System.Drawing.Image)
        Me.cmdIzbor.Location = New System.Drawing.Point(0, 0)
        Me.cmdIzbor.Name = "cmdIzbor"
        Me.cmdIzbor.Pushed = False
        Me.cmdIzbor.Size = New System.Drawing.Size(52, 56)
        Me.cmdIzbor.Style = Logistic.Controls.ButtonStyle.VistaStyle
        Me.cmdIzbor.TabIndex = 6
        Me.cmdIzbor.TabStop = False
        Me.cmdIzbor.Text = "Izbor"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Line1)
        Me.Panel1.Controls.Add(Me.txtIDFilter)
        Me.Panel1.Controls.Add(Me.dtgOrgJed)
        Me.Panel1.Controls.Add(Me.txtNazivFilter)
        Me.Panel1.Controls.Add(Me.txtMestoFilter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 210)
        Me.Panel1.TabIndex = 30
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.SlateGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 182)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(496, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 30
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'txtIDFilter
        '
        Me.txtIDFilter.AcceptsEnter = False
        Me.txtIDFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtIDFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDFilter.Blokirano = False
        Me.txtIDFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtIDFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtIDFilter.BrojDecimala = 0
        Me.txtIDFilter.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtIDFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDFilter.Greska = False
        Me.txtIDFilter.Location = New System.Drawing.Point(2, 185)
        Me.txtIDFilter.Name = "txtIDFilter"
        Me.txtIDFilter.NumberOnly = False
        Me.txtIDFilter.SelectOnEnter = False
        Me.txtIDFilter.TabIndex = 29
        Me.txtIDFilter.Text = ""
        Me.txtIDFilter.TotalnoBlokirano = False
        Me.txtIDFilter.UseFocusColor = True
        '
        'txtNazivFilter
        '
        Me.txtNazivFilter.AcceptsEnter = False
        Me.txtNazivFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNazivFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtNazivFilter.Blokirano = False
        Me.txtNazivFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNazivFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtNazivFilter.BrojDecimala = 0
        Me.txtNazivFilter.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtNazivFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNazivFilter.Greska = False
        Me.txtNazivFilter.Location = New System.Drawing.Point(104, 185)
        Me.txtNazivFilter.Name = "txtNazivFilter"
        Me.txtNazivFilter.NumberOnly = False
        Me.txtNazivFilter.SelectOnEnter = False
        Me.txtNazivFilter.Size = New System.Drawing.Size(118, 22)
        Me.txtNazivFilter.TabIndex = 29
        Me.txtNazivFilter.Text = ""
        Me.txtNazivFilter.TotalnoBlokirano = False
        Me.txtNazivFilter.UseFocusColor = True
        '
        'txtMestoFilter
        '
        Me.txtMestoFilter.AcceptsEnter = False
        Me.txtMestoFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMestoFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtMestoFilter.Blokirano = False
        Me.txtMestoFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtMestoFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtMestoFilter.BrojDecimala = 0
        Me.txtMestoFilter.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtMestoFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMestoFilter.Greska = False
        Me.txtMestoFilter.Location = New System.Drawing.Point(224, 185)
        Me.txtMestoFilter.Name = "txtMestoFilter"
        Me.txtMestoFilter.NumberOnly = False
        Me.txtMestoFilter.SelectOnEnter = False
        Me.txtMestoFilter.Size = New System.Drawing.Size(156, 22)
        Me.txtMestoFilter.TabIndex = 29
        Me.txtMestoFilter.Text = ""
        Me.txtMestoFilter.TotalnoBlokirano = False
        Me.txtMestoFilter.UseFocusColor = True
        '
        'SplitterEx1
        '
        Me.SplitterEx1.BackgroundImage = CType(resources.GetObject("SplitterEx1.BackgroundImage"), System.Drawing.Image)
        Me.SplitterEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterEx1.Location = New System.Drawing.Point(0, 268)
        Me.SplitterEx1.Name = "SplitterEx1"
        Me.SplitterEx1.Size = New System.Drawing.Size(500, 8)
        Me.SplitterEx1.TabIndex = 31
        Me.SplitterEx1.TabStop = False
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 427)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(500, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 34
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 429)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(500, 23)
        Me.lblStatus.TabIndex = 33
        Me.lblStatus.Text = "(Enter) Izbor    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dtgPrimalac)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 276)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(500, 151)
        Me.Panel2.TabIndex = 35
        '
        'dtgPrimalac
        '
        Me.dtgPrimalac.AllowNavigation = False
        Me.dtgPrimalac.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgPrimalac.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgPrimalac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgPrimalac.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgPrimalac.CaptionVisible = False
        Me.dtgPrimalac.DataMember = ""
        Me.dtgPrimalac.FlatMode = True
        Me.dtgPrimalac.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPrimalac.ForeColor = System.Drawing.Color.Black
        Me.dtgPrimalac.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPrimalac.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgPrimalac.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgPrimalac.LinkColor = System.Drawing.Color.White
        Me.dtgPrimalac.Location = New System.Drawing.Point(2, 2)
        Me.dtgPrimalac.Name = "dtgPrimalac"
        Me.dtgPrimalac.ParentRowsVisible = False
        Me.dtgPrimalac.PreferredRowHeight = 20
        Me.dtgPrimalac.ReadOnly = True
        Me.dtgPrimalac.RowHeadersVisible = False
        Me.dtgPrimalac.RowHeaderWidth = 0
        Me.dtgPrimalac.Size = New System.Drawing.Size(496, 146)
        Me.dtgPrimalac.TabIndex = 28
        Me.dtgPrimalac.TabStop = False
        '
        'frmERPPrimalac
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(500, 452)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.SplitterEx1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tlbPrimalac)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmERPPrimalac"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PRIMAOCI"
        CType(Me.dtgOrgJed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlbPrimalac.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.dtgPrimalac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitterEx1 As Logistic.Controls.SplitterEx
    Friend WithEvents dtgOrgJed As Logistic.Controls.DataGridEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dtgPrimalac As Logistic.Controls.DataGridEx
    Friend WithEvents txtIDFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents txtNazivFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtMestoFilter As Logistic.Controls.TextBoxEx
End Class
