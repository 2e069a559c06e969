<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPregledUnetihNaimenovanja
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

    Friend WithEvents tlbAdresar As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdIzbor As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents dtgNaimenovanja As Logistic.Controls.DataGridEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents R31P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R31P4 As Logistic.Controls.TextBoxEx
    Friend WithEvents R44P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents R33P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P3 As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P4I As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P5I As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P4II As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P5II As Logistic.Controls.TextBoxEx
    Friend WithEvents R33P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents TextBoxEx1 As Logistic.Controls.TextBoxEx

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPregledUnetihNaimenovanja))
        Me.tlbAdresar = New Logistic.Controls.ToolBarEx()
        Me.cmdIzbor = New Logistic.Controls.ToolbarButtonEx()
        Me.dtgNaimenovanja = New Logistic.Controls.DataGridEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Line1 = New Logistic.Controls.Line()
        Me.R31P3 = New Logistic.Controls.TextBoxEx()
        Me.R31P4 = New Logistic.Controls.TextBoxEx()
        Me.R44P1 = New Logistic.Controls.TextBoxEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.R33P2 = New Logistic.Controls.TextBoxEx()
        Me.R33P3 = New Logistic.Controls.TextBoxEx()
        Me.R33P4I = New Logistic.Controls.TextBoxEx()
        Me.R33P5I = New Logistic.Controls.TextBoxEx()
        Me.R33P4II = New Logistic.Controls.TextBoxEx()
        Me.R33P5II = New Logistic.Controls.TextBoxEx()
        Me.R33P1 = New Logistic.Controls.TextBoxEx()
        Me.TextBoxEx1 = New Logistic.Controls.TextBoxEx()
        Me.tlbAdresar.SuspendLayout()
        CType(Me.dtgNaimenovanja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlbAdresar
        '
        Me.tlbAdresar.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbAdresar.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.tlbAdresar.Buttons.Add(Me.cmdIzbor)
        Me.tlbAdresar.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbAdresar.Controls.Add(Me.cmdIzbor)
        Me.tlbAdresar.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbAdresar.Image = Nothing
        Me.tlbAdresar.LineColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.tlbAdresar.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbAdresar.Location = New System.Drawing.Point(0, 0)
        Me.tlbAdresar.Name = "tlbAdresar"
        Me.tlbAdresar.Size = New System.Drawing.Size(714, 58)
        Me.tlbAdresar.TabIndex = 27
        '
        'cmdIzbor
        '
        Me.cmdIzbor.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.cmdIzbor.BackColor2 = System.Drawing.Color.FromArgb(200, 220, 250)
        Me.cmdIzbor.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdIzbor.ClickColor = System.Drawing.Color.FromArgb(158, 190, 245)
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
        Me.cmdIzbor.Style = Logistic.Controls.ButtonStyle.Normal
        Me.cmdIzbor.TabIndex = 7
        Me.cmdIzbor.TabStop = False
        Me.cmdIzbor.Text = "Izbor"
        '
        'dtgNaimenovanja
        '
        Me.dtgNaimenovanja.AllowNavigation = False
        Me.dtgNaimenovanja.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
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
        Me.dtgNaimenovanja.Size = New System.Drawing.Size(710, 170)
        Me.dtgNaimenovanja.TabIndex = 28
        Me.dtgNaimenovanja.TabStop = False
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 443)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(714, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 31
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 445)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(714, 23)
        Me.lblStatus.TabIndex = 30
        Me.lblStatus.Text = "(Enter) Izbor    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line1
        '
        Me.Line1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Line1.ForeColor = System.Drawing.Color.SlateGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 230)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(710, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 34
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'R31P3
        '
        Me.R31P3.AcceptsEnter = False
        Me.R31P3.AutoSize = False
        Me.R31P3.BackColor = System.Drawing.Color.White
        Me.R31P3.Blokirano = False
        Me.R31P3.BojaBlokirano = System.Drawing.Color.White
        Me.R31P3.BojaGreska = System.Drawing.Color.Red
        Me.R31P3.BrojDecimala = 0
        Me.R31P3.FocusColor = System.Drawing.Color.Khaki
        Me.R31P3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R31P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R31P3.Greska = False
        Me.R31P3.Location = New System.Drawing.Point(2, 250)
        Me.R31P3.Multiline = True
        Me.R31P3.Name = "R31P3"
        Me.R31P3.NumberOnly = False
        Me.R31P3.SelectOnEnter = True
        Me.R31P3.Size = New System.Drawing.Size(396, 80)
        Me.R31P3.TabIndex = 104
        Me.R31P3.Text = ""
        Me.R31P3.TotalnoBlokirano = False
        Me.R31P3.UseFocusColor = True
        '
        'R31P4
        '
        Me.R31P4.AcceptsEnter = False
        Me.R31P4.AutoSize = False
        Me.R31P4.BackColor = System.Drawing.Color.White
        Me.R31P4.Blokirano = False
        Me.R31P4.BojaBlokirano = System.Drawing.Color.White
        Me.R31P4.BojaGreska = System.Drawing.Color.Red
        Me.R31P4.BrojDecimala = 0
        Me.R31P4.FocusColor = System.Drawing.Color.Khaki
        Me.R31P4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R31P4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R31P4.Greska = False
        Me.R31P4.Location = New System.Drawing.Point(2, 350)
        Me.R31P4.Multiline = True
        Me.R31P4.Name = "R31P4"
        Me.R31P4.NumberOnly = False
        Me.R31P4.SelectOnEnter = True
        Me.R31P4.Size = New System.Drawing.Size(396, 90)
        Me.R31P4.TabIndex = 105
        Me.R31P4.Text = ""
        Me.R31P4.TotalnoBlokirano = False
        Me.R31P4.UseFocusColor = True
        '
        'R44P1
        '
        Me.R44P1.AcceptsEnter = False
        Me.R44P1.AutoSize = False
        Me.R44P1.BackColor = System.Drawing.Color.White
        Me.R44P1.Blokirano = False
        Me.R44P1.BojaBlokirano = System.Drawing.Color.White
        Me.R44P1.BojaGreska = System.Drawing.Color.Red
        Me.R44P1.BrojDecimala = 0
        Me.R44P1.FocusColor = System.Drawing.Color.Khaki
        Me.R44P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R44P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R44P1.Greska = False
        Me.R44P1.Location = New System.Drawing.Point(404, 250)
        Me.R44P1.Multiline = True
        Me.R44P1.Name = "R44P1"
        Me.R44P1.NumberOnly = False
        Me.R44P1.ReadOnly = True
        Me.R44P1.SelectOnEnter = True
        Me.R44P1.Size = New System.Drawing.Size(308, 80)
        Me.R44P1.TabIndex = 106
        Me.R44P1.Text = ""
        Me.R44P1.TotalnoBlokirano = True
        Me.R44P1.UseFocusColor = True
        '
        'Line2
        '
        Me.Line2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Line2.ForeColor = System.Drawing.Color.SlateGray
        Me.Line2.Horizontalna = False
        Me.Line2.Location = New System.Drawing.Point(400, 236)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(1, 204)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line2.TabIndex = 34
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(2, 234)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 16)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "Naimenovanje:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(2, 334)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(244, 16)
        Me.Label2.TabIndex = 107
        Me.Label2.Text = "Trgovački naziv:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(406, 234)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(244, 16)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "Priložene isprave (Rubruka 44):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(404, 334)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 16)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = "Tarifna oznaka:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(404, 356)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 16)
        Me.Label5.TabIndex = 107
        Me.Label5.Text = "JM:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(404, 378)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 107
        Me.Label6.Text = "Režim uvoz/izvoz:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(404, 400)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 16)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "Porez/Akciza:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(404, 422)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 16)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Stopa:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'R33P2
        '
        Me.R33P2.AcceptsEnter = False
        Me.R33P2.AutoSize = False
        Me.R33P2.BackColor = System.Drawing.Color.White
        Me.R33P2.Blokirano = False
        Me.R33P2.BojaBlokirano = System.Drawing.Color.White
        Me.R33P2.BojaGreska = System.Drawing.Color.Red
        Me.R33P2.BrojDecimala = 0
        Me.R33P2.FocusColor = System.Drawing.Color.Khaki
        Me.R33P2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P2.Greska = False
        Me.R33P2.Location = New System.Drawing.Point(666, 332)
        Me.R33P2.MaxLength = 4
        Me.R33P2.Name = "R33P2"
        Me.R33P2.NumberOnly = True
        Me.R33P2.SelectOnEnter = True
        Me.R33P2.Size = New System.Drawing.Size(46, 20)
        Me.R33P2.TabIndex = 109
        Me.R33P2.Text = ""
        Me.R33P2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P2.TotalnoBlokirano = False
        Me.R33P2.UseFocusColor = True
        '
        'R33P3
        '
        Me.R33P3.AcceptsEnter = False
        Me.R33P3.AutoSize = False
        Me.R33P3.BackColor = System.Drawing.Color.White
        Me.R33P3.Blokirano = False
        Me.R33P3.BojaBlokirano = System.Drawing.Color.White
        Me.R33P3.BojaGreska = System.Drawing.Color.Red
        Me.R33P3.BrojDecimala = 0
        Me.R33P3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P3.FocusColor = System.Drawing.Color.Khaki
        Me.R33P3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P3.Greska = False
        Me.R33P3.Location = New System.Drawing.Point(516, 354)
        Me.R33P3.MaxLength = 2
        Me.R33P3.Name = "R33P3"
        Me.R33P3.NumberOnly = False
        Me.R33P3.SelectOnEnter = True
        Me.R33P3.Size = New System.Drawing.Size(36, 20)
        Me.R33P3.TabIndex = 110
        Me.R33P3.Text = ""
        Me.R33P3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P3.TotalnoBlokirano = False
        Me.R33P3.UseFocusColor = True
        '
        'R33P4I
        '
        Me.R33P4I.AcceptsEnter = False
        Me.R33P4I.AutoSize = False
        Me.R33P4I.BackColor = System.Drawing.Color.White
        Me.R33P4I.Blokirano = False
        Me.R33P4I.BojaBlokirano = System.Drawing.Color.White
        Me.R33P4I.BojaGreska = System.Drawing.Color.Red
        Me.R33P4I.BrojDecimala = 0
        Me.R33P4I.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P4I.FocusColor = System.Drawing.Color.Khaki
        Me.R33P4I.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P4I.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P4I.Greska = False
        Me.R33P4I.Location = New System.Drawing.Point(516, 376)
        Me.R33P4I.MaxLength = 2
        Me.R33P4I.Name = "R33P4I"
        Me.R33P4I.NumberOnly = False
        Me.R33P4I.SelectOnEnter = True
        Me.R33P4I.Size = New System.Drawing.Size(36, 20)
        Me.R33P4I.TabIndex = 111
        Me.R33P4I.Text = ""
        Me.R33P4I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P4I.TotalnoBlokirano = False
        Me.R33P4I.UseFocusColor = True
        '
        'R33P5I
        '
        Me.R33P5I.AcceptsEnter = False
        Me.R33P5I.AutoSize = False
        Me.R33P5I.BackColor = System.Drawing.Color.White
        Me.R33P5I.Blokirano = False
        Me.R33P5I.BojaBlokirano = System.Drawing.Color.White
        Me.R33P5I.BojaGreska = System.Drawing.Color.Red
        Me.R33P5I.BrojDecimala = 0
        Me.R33P5I.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P5I.FocusColor = System.Drawing.Color.Khaki
        Me.R33P5I.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P5I.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P5I.Greska = False
        Me.R33P5I.Location = New System.Drawing.Point(516, 398)
        Me.R33P5I.MaxLength = 4
        Me.R33P5I.Name = "R33P5I"
        Me.R33P5I.NumberOnly = False
        Me.R33P5I.SelectOnEnter = True
        Me.R33P5I.Size = New System.Drawing.Size(48, 20)
        Me.R33P5I.TabIndex = 113
        Me.R33P5I.Text = ""
        Me.R33P5I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P5I.TotalnoBlokirano = False
        Me.R33P5I.UseFocusColor = True
        '
        'R33P4II
        '
        Me.R33P4II.AcceptsEnter = False
        Me.R33P4II.AutoSize = False
        Me.R33P4II.BackColor = System.Drawing.Color.White
        Me.R33P4II.Blokirano = False
        Me.R33P4II.BojaBlokirano = System.Drawing.Color.White
        Me.R33P4II.BojaGreska = System.Drawing.Color.Red
        Me.R33P4II.BrojDecimala = 0
        Me.R33P4II.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P4II.FocusColor = System.Drawing.Color.Khaki
        Me.R33P4II.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P4II.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P4II.Greska = False
        Me.R33P4II.Location = New System.Drawing.Point(554, 376)
        Me.R33P4II.MaxLength = 2
        Me.R33P4II.Name = "R33P4II"
        Me.R33P4II.NumberOnly = False
        Me.R33P4II.SelectOnEnter = True
        Me.R33P4II.Size = New System.Drawing.Size(36, 20)
        Me.R33P4II.TabIndex = 112
        Me.R33P4II.Text = ""
        Me.R33P4II.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P4II.TotalnoBlokirano = False
        Me.R33P4II.UseFocusColor = True
        '
        'R33P5II
        '
        Me.R33P5II.AcceptsEnter = False
        Me.R33P5II.AutoSize = False
        Me.R33P5II.BackColor = System.Drawing.Color.White
        Me.R33P5II.Blokirano = False
        Me.R33P5II.BojaBlokirano = System.Drawing.Color.White
        Me.R33P5II.BojaGreska = System.Drawing.Color.Red
        Me.R33P5II.BrojDecimala = 0
        Me.R33P5II.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.R33P5II.FocusColor = System.Drawing.Color.Khaki
        Me.R33P5II.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P5II.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P5II.Greska = False
        Me.R33P5II.Location = New System.Drawing.Point(566, 398)
        Me.R33P5II.MaxLength = 1
        Me.R33P5II.Name = "R33P5II"
        Me.R33P5II.NumberOnly = False
        Me.R33P5II.SelectOnEnter = True
        Me.R33P5II.Size = New System.Drawing.Size(50, 20)
        Me.R33P5II.TabIndex = 114
        Me.R33P5II.Text = ""
        Me.R33P5II.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P5II.TotalnoBlokirano = False
        Me.R33P5II.UseFocusColor = True
        '
        'R33P1
        '
        Me.R33P1.AcceptsEnter = False
        Me.R33P1.AutoSize = False
        Me.R33P1.BackColor = System.Drawing.Color.White
        Me.R33P1.Blokirano = False
        Me.R33P1.BojaBlokirano = System.Drawing.Color.White
        Me.R33P1.BojaGreska = System.Drawing.Color.Red
        Me.R33P1.BrojDecimala = 0
        Me.R33P1.FocusColor = System.Drawing.Color.Khaki
        Me.R33P1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.R33P1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.R33P1.Greska = False
        Me.R33P1.Location = New System.Drawing.Point(516, 332)
        Me.R33P1.MaxLength = 8
        Me.R33P1.Name = "R33P1"
        Me.R33P1.NumberOnly = True
        Me.R33P1.SelectOnEnter = True
        Me.R33P1.Size = New System.Drawing.Size(150, 20)
        Me.R33P1.TabIndex = 108
        Me.R33P1.Text = ""
        Me.R33P1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.R33P1.TotalnoBlokirano = False
        Me.R33P1.UseFocusColor = True
        '
        'TextBoxEx1
        '
        Me.TextBoxEx1.AcceptsEnter = False
        Me.TextBoxEx1.AutoSize = False
        Me.TextBoxEx1.BackColor = System.Drawing.Color.White
        Me.TextBoxEx1.Blokirano = False
        Me.TextBoxEx1.BojaBlokirano = System.Drawing.Color.White
        Me.TextBoxEx1.BojaGreska = System.Drawing.Color.Red
        Me.TextBoxEx1.BrojDecimala = 0
        Me.TextBoxEx1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxEx1.FocusColor = System.Drawing.Color.Khaki
        Me.TextBoxEx1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBoxEx1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxEx1.Greska = False
        Me.TextBoxEx1.Location = New System.Drawing.Point(516, 420)
        Me.TextBoxEx1.MaxLength = 2
        Me.TextBoxEx1.Name = "TextBoxEx1"
        Me.TextBoxEx1.NumberOnly = False
        Me.TextBoxEx1.SelectOnEnter = True
        Me.TextBoxEx1.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxEx1.TabIndex = 111
        Me.TextBoxEx1.Text = ""
        Me.TextBoxEx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxEx1.TotalnoBlokirano = False
        Me.TextBoxEx1.UseFocusColor = True
        '
        'frmPregledUnetihNaimenovanja
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.ClientSize = New System.Drawing.Size(714, 468)
        Me.Controls.Add(Me.R33P2)
        Me.Controls.Add(Me.R33P3)
        Me.Controls.Add(Me.R33P4I)
        Me.Controls.Add(Me.R33P5I)
        Me.Controls.Add(Me.R33P4II)
        Me.Controls.Add(Me.R33P5II)
        Me.Controls.Add(Me.R33P1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.R31P3)
        Me.Controls.Add(Me.R31P4)
        Me.Controls.Add(Me.R44P1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.dtgNaimenovanja)
        Me.Controls.Add(Me.tlbAdresar)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxEx1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPregledUnetihNaimenovanja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PREGLED UNETIH NAIMENOVANJA"
        Me.tlbAdresar.ResumeLayout(False)
        CType(Me.dtgNaimenovanja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
