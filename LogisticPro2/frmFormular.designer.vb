<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormular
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

    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    Friend WithEvents LabelEx1 As Logistic.Controls.LabelEx
    Friend WithEvents HeaderEx1 As Logistic.Controls.HeaderEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rchFormular As System.Windows.Forms.RichTextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFormular))
        Me.tlbDeklaracija = New Logistic.Controls.ToolBarEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdKopiraj = New Logistic.Controls.ToolbarButtonEx()
        Me.Separator1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblDuzinaTeksta = New Logistic.Controls.LabelEx()
        Me.lblStatusSnimanja = New Logistic.Controls.LabelEx()
        Me.lblStatusnaPoruka = New Logistic.Controls.LabelEx()
        Me.lblOznakaRubrike = New Logistic.Controls.LabelEx()
        Me.LabelEx1 = New Logistic.Controls.LabelEx()
        Me.HeaderEx1 = New Logistic.Controls.HeaderEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rchFormular = New System.Windows.Forms.RichTextBox()
        Me.tlbDeklaracija.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlbDeklaracija
        '
        Me.tlbDeklaracija.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbDeklaracija.BackgroundImage = CType(resources.GetObject("tlbDeklaracija.BackgroundImage"), System.Drawing.Image)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Buttons.Add(Me.Separator1)
        Me.tlbDeklaracija.Buttons.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.ButtonSize = New System.Drawing.Size(52, 50)
        Me.tlbDeklaracija.Controls.Add(Me.cmdSnimi)
        Me.tlbDeklaracija.Controls.Add(Me.cmdKopiraj)
        Me.tlbDeklaracija.Controls.Add(Me.Separator1)
        Me.tlbDeklaracija.Controls.Add(Me.cmdStampaj)
        Me.tlbDeklaracija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbDeklaracija.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tlbDeklaracija.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbDeklaracija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbDeklaracija.Location = New System.Drawing.Point(0, 0)
        Me.tlbDeklaracija.Name = "tlbDeklaracija"
        Me.tlbDeklaracija.Size = New System.Drawing.Size(632, 52)
        Me.tlbDeklaracija.TabIndex = 10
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
        Me.cmdSnimi.IconSize = New System.Drawing.Size(24, 24)
        Me.cmdSnimi.Location = New System.Drawing.Point(0, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 50)
        Me.cmdSnimi.Style = Logistic.Controls.ButtonStyle.Button
        Me.cmdSnimi.TabIndex = 0
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        '
        'cmdKopiraj
        '
        Me.cmdKopiraj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdKopiraj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdKopiraj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdKopiraj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdKopiraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKopiraj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdKopiraj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdKopiraj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdKopiraj.ForeColor2 = System.Drawing.Color.White
        Me.cmdKopiraj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdKopiraj.Icon = CType(resources.GetObject("cmdKopiraj.Icon"), System.Drawing.Icon)
        Me.cmdKopiraj.IconSize = New System.Drawing.Size(24, 24)
        Me.cmdKopiraj.Location = New System.Drawing.Point(52, 0)
        Me.cmdKopiraj.Name = "cmdKopiraj"
        Me.cmdKopiraj.Pushed = False
        Me.cmdKopiraj.Size = New System.Drawing.Size(52, 50)
        Me.cmdKopiraj.Style = Logistic.Controls.ButtonStyle.Button
        Me.cmdKopiraj.TabIndex = 1
        Me.cmdKopiraj.TabStop = False
        Me.cmdKopiraj.Text = "Kopiraj"
        '
        'Separator1
        '
        Me.Separator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Separator1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Separator1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.Separator1.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Separator1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Separator1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.Separator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Separator1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Separator1.ForeColor2 = System.Drawing.Color.White
        Me.Separator1.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.Separator1.Icon = Nothing
        Me.Separator1.IconSize = New System.Drawing.Size(24, 24)
        Me.Separator1.Location = New System.Drawing.Point(104, 0)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Pushed = False
        Me.Separator1.Size = New System.Drawing.Size(4, 50)
        Me.Separator1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.Separator1.TabIndex = 2
        Me.Separator1.TabStop = False
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdStampaj.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdStampaj.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdStampaj.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampaj.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdStampaj.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.ForeColor2 = System.Drawing.Color.White
        Me.cmdStampaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.Icon = CType(resources.GetObject("cmdStampaj.Icon"), System.Drawing.Icon)
        Me.cmdStampaj.IconSize = New System.Drawing.Size(24, 24)
        Me.cmdStampaj.Location = New System.Drawing.Point(108, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 50)
        Me.cmdStampaj.Style = Logistic.Controls.ButtonStyle.Button
        Me.cmdStampaj.TabIndex = 3
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lblDuzinaTeksta)
        Me.Panel7.Controls.Add(Me.lblStatusSnimanja)
        Me.Panel7.Controls.Add(Me.lblStatusnaPoruka)
        Me.Panel7.Controls.Add(Me.lblOznakaRubrike)
        Me.Panel7.Controls.Add(Me.LabelEx1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 476)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(632, 24)
        Me.Panel7.TabIndex = 15
        '
        'lblDuzinaTeksta
        '
        Me.lblDuzinaTeksta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuzinaTeksta.BorderColor = System.Drawing.Color.DarkGray
        Me.lblDuzinaTeksta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDuzinaTeksta.Location = New System.Drawing.Point(350, 2)
        Me.lblDuzinaTeksta.Name = "lblDuzinaTeksta"
        Me.lblDuzinaTeksta.Size = New System.Drawing.Size(44, 21)
        Me.lblDuzinaTeksta.TabIndex = 535
        Me.lblDuzinaTeksta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatusSnimanja
        '
        Me.lblStatusSnimanja.BorderColor = System.Drawing.Color.DarkGray
        Me.lblStatusSnimanja.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatusSnimanja.Location = New System.Drawing.Point(2, 2)
        Me.lblStatusSnimanja.Name = "lblStatusSnimanja"
        Me.lblStatusSnimanja.Size = New System.Drawing.Size(24, 21)
        Me.lblStatusSnimanja.TabIndex = 6
        Me.lblStatusSnimanja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatusnaPoruka
        '
        Me.lblStatusnaPoruka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusnaPoruka.BorderColor = System.Drawing.Color.DarkGray
        Me.lblStatusnaPoruka.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatusnaPoruka.Location = New System.Drawing.Point(28, 2)
        Me.lblStatusnaPoruka.Name = "lblStatusnaPoruka"
        Me.lblStatusnaPoruka.Size = New System.Drawing.Size(260, 21)
        Me.lblStatusnaPoruka.TabIndex = 6
        Me.lblStatusnaPoruka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOznakaRubrike
        '
        Me.lblOznakaRubrike.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOznakaRubrike.BorderColor = System.Drawing.Color.DarkGray
        Me.lblOznakaRubrike.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblOznakaRubrike.Location = New System.Drawing.Point(290, 2)
        Me.lblOznakaRubrike.Name = "lblOznakaRubrike"
        Me.lblOznakaRubrike.Size = New System.Drawing.Size(58, 21)
        Me.lblOznakaRubrike.TabIndex = 535
        Me.lblOznakaRubrike.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEx1
        '
        Me.LabelEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelEx1.BorderColor = System.Drawing.Color.DarkGray
        Me.LabelEx1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelEx1.Location = New System.Drawing.Point(396, 2)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(234, 21)
        Me.LabelEx1.TabIndex = 535
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeaderEx1
        '
        Me.HeaderEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderEx1.EndColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.HeaderEx1.Location = New System.Drawing.Point(0, 52)
        Me.HeaderEx1.Name = "HeaderEx1"
        Me.HeaderEx1.Size = New System.Drawing.Size(632, 23)
        Me.HeaderEx1.StartColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.HeaderEx1.TabIndex = 17
        Me.HeaderEx1.Text = "HeaderEx1"
        Me.HeaderEx1.Title = Nothing
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(0, 5)
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(632, 401)
        Me.Panel1.TabIndex = 18
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rchFormular)
        Me.Panel2.Location = New System.Drawing.Point(8, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 1100)
        Me.Panel2.TabIndex = 1
        '
        'rchFormular
        '
        Me.rchFormular.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rchFormular.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rchFormular.Location = New System.Drawing.Point(0, 0)
        Me.rchFormular.Name = "rchFormular"
        Me.rchFormular.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rchFormular.Size = New System.Drawing.Size(598, 1098)
        Me.rchFormular.TabIndex = 0
        Me.rchFormular.Text = "RichTextBox1"
        '
        'frmFormular
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 500)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.HeaderEx1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.tlbDeklaracija)
        Me.Name = "frmFormular"
        Me.Text = "frmFormular"
        Me.tlbDeklaracija.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
