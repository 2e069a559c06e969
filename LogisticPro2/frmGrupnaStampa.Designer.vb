<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrupnaStampa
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

    Friend WithEvents PrnPrw As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents tlbObracunDazbina As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdPrethodni As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSledeci As Logistic.Controls.ButtonEx
    Friend WithEvents txtBrojStrane As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdPoslednji As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrvi As Logistic.Controls.ButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboZoom As System.Windows.Forms.ComboBox
    Friend WithEvents lblPageNumbers As System.Windows.Forms.Label
    Friend WithEvents txtPageNumbers As Logistic.Controls.TextBoxEx
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrupnaStampa))
        Me.PrnPrw = New System.Windows.Forms.PrintPreviewControl()
        Me.tlbObracunDazbina = New Logistic.Controls.ToolBarEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx()
        Me.txtPageNumbers = New Logistic.Controls.TextBoxEx()
        Me.lblPageNumbers = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboZoom = New System.Windows.Forms.ComboBox()
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdPrethodni = New Logistic.Controls.ButtonEx()
        Me.cmdSledeci = New Logistic.Controls.ButtonEx()
        Me.txtBrojStrane = New Logistic.Controls.TextBoxEx()
        Me.cmdPoslednji = New Logistic.Controls.ButtonEx()
        Me.cmdPrvi = New Logistic.Controls.ButtonEx()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlbObracunDazbina.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrnPrw
        '
        Me.PrnPrw.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrnPrw.AutoZoom = False
        Me.PrnPrw.BackColor = System.Drawing.Color.Gainsboro
        Me.PrnPrw.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PrnPrw.Location = New System.Drawing.Point(0, 60)
        Me.PrnPrw.Name = "PrnPrw"
        Me.PrnPrw.Size = New System.Drawing.Size(772, 440)
        Me.PrnPrw.TabIndex = 2
        Me.PrnPrw.TabStop = False
        Me.PrnPrw.UseAntiAlias = True
        Me.PrnPrw.Zoom = 1.0R
        '
        'tlbObracunDazbina
        '
        Me.tlbObracunDazbina.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbObracunDazbina.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbObracunDazbina.Buttons.Add(Me.cmdStampaj)
        Me.tlbObracunDazbina.Buttons.Add(Me.ToolbarButtonEx1)
        Me.tlbObracunDazbina.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbObracunDazbina.Controls.Add(Me.txtPageNumbers)
        Me.tlbObracunDazbina.Controls.Add(Me.lblPageNumbers)
        Me.tlbObracunDazbina.Controls.Add(Me.Label1)
        Me.tlbObracunDazbina.Controls.Add(Me.cboZoom)
        Me.tlbObracunDazbina.Controls.Add(Me.cmdStampaj)
        Me.tlbObracunDazbina.Controls.Add(Me.ToolbarButtonEx1)
        Me.tlbObracunDazbina.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbObracunDazbina.Image = Nothing
        Me.tlbObracunDazbina.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbObracunDazbina.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbObracunDazbina.Location = New System.Drawing.Point(0, 0)
        Me.tlbObracunDazbina.Name = "tlbObracunDazbina"
        Me.tlbObracunDazbina.Size = New System.Drawing.Size(772, 58)
        Me.tlbObracunDazbina.TabIndex = 155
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
        Me.cmdStampaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStampaj.Image = CType(resources.GetObject("cmdStampaj.Image"), System.Drawing.Image)
        Me.cmdStampaj.Location = New System.Drawing.Point(0, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.TabIndex = 0
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        Me.TTip.SetToolTip(Me.cmdStampaj, "Štampaj dokument.")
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
        Me.ToolbarButtonEx1.Location = New System.Drawing.Point(52, 0)
        Me.ToolbarButtonEx1.Name = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Pushed = False
        Me.ToolbarButtonEx1.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx1.Style = Logistic.Controls.ButtonStyle.Spacing
        Me.ToolbarButtonEx1.TabIndex = 1
        Me.ToolbarButtonEx1.TabStop = False
        Me.ToolbarButtonEx1.Text = "ToolbarButtonEx1"
        '
        'txtPageNumbers
        '
        Me.txtPageNumbers.AcceptsEnter = False
        Me.txtPageNumbers.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPageNumbers.BackColor = System.Drawing.Color.White
        Me.txtPageNumbers.Blokirano = False
        Me.txtPageNumbers.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPageNumbers.BojaGreska = System.Drawing.Color.Red
        Me.txtPageNumbers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPageNumbers.BrojDecimala = 0
        Me.txtPageNumbers.FocusColor = System.Drawing.Color.Khaki
        Me.txtPageNumbers.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPageNumbers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPageNumbers.Greska = False
        Me.txtPageNumbers.Location = New System.Drawing.Point(702, 30)
        Me.txtPageNumbers.MaxLength = 15
        Me.txtPageNumbers.Name = "txtPageNumbers"
        Me.txtPageNumbers.NumberOnly = False
        Me.txtPageNumbers.ReadOnly = True
        Me.txtPageNumbers.SelectOnEnter = True
        Me.txtPageNumbers.Size = New System.Drawing.Size(66, 22)
        Me.txtPageNumbers.TabIndex = 540
        Me.txtPageNumbers.TabStop = False
        Me.txtPageNumbers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPageNumbers.TotalnoBlokirano = False
        Me.txtPageNumbers.UseFocusColor = True
        '
        'lblPageNumbers
        '
        Me.lblPageNumbers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPageNumbers.BackColor = System.Drawing.Color.Transparent
        Me.lblPageNumbers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPageNumbers.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblPageNumbers.Location = New System.Drawing.Point(610, 33)
        Me.lblPageNumbers.Name = "lblPageNumbers"
        Me.lblPageNumbers.Size = New System.Drawing.Size(90, 14)
        Me.lblPageNumbers.TabIndex = 29
        Me.lblPageNumbers.Text = "Strane:"
        Me.lblPageNumbers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(610, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 14)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Veličina (%):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboZoom
        '
        Me.cboZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboZoom.Location = New System.Drawing.Point(702, 4)
        Me.cboZoom.Name = "cboZoom"
        Me.cboZoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZoom.Size = New System.Drawing.Size(66, 22)
        Me.cboZoom.TabIndex = 27
        Me.TTip.SetToolTip(Me.cboZoom, "Izbor procentualnog odnosa za zumiranje prikaza dokumenta.")
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 501)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(772, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 157
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.Location = New System.Drawing.Point(0, 503)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(772, 23)
        Me.Label4.TabIndex = 156
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPrethodni
        '
        Me.cmdPrethodni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrethodni.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdPrethodni.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPrethodni.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPrethodni.BorderColor = System.Drawing.Color.DimGray
        Me.cmdPrethodni.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPrethodni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPrethodni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrethodni.Curvature = 2
        Me.cmdPrethodni.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPrethodni.DropDownMenu = Nothing
        Me.cmdPrethodni.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrethodni.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPrethodni.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPrethodni.Icon = CType(resources.GetObject("cmdPrethodni.Icon"), System.Drawing.Icon)
        Me.cmdPrethodni.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPrethodni.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrethodni.Location = New System.Drawing.Point(620, 504)
        Me.cmdPrethodni.Name = "cmdPrethodni"
        Me.cmdPrethodni.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrethodni.TabIndex = 537
        Me.cmdPrethodni.TabStop = False
        Me.cmdPrethodni.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdSledeci
        '
        Me.cmdSledeci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSledeci.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdSledeci.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSledeci.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSledeci.BorderColor = System.Drawing.Color.DimGray
        Me.cmdSledeci.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSledeci.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSledeci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSledeci.Curvature = 2
        Me.cmdSledeci.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSledeci.DropDownMenu = Nothing
        Me.cmdSledeci.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdSledeci.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdSledeci.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdSledeci.Icon = CType(resources.GetObject("cmdSledeci.Icon"), System.Drawing.Icon)
        Me.cmdSledeci.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdSledeci.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSledeci.Location = New System.Drawing.Point(720, 504)
        Me.cmdSledeci.Name = "cmdSledeci"
        Me.cmdSledeci.Size = New System.Drawing.Size(24, 20)
        Me.cmdSledeci.TabIndex = 536
        Me.cmdSledeci.TabStop = False
        Me.cmdSledeci.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBrojStrane
        '
        Me.txtBrojStrane.AcceptsEnter = False
        Me.txtBrojStrane.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojStrane.BackColor = System.Drawing.Color.White
        Me.txtBrojStrane.Blokirano = False
        Me.txtBrojStrane.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojStrane.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojStrane.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBrojStrane.BrojDecimala = 0
        Me.txtBrojStrane.FocusColor = System.Drawing.Color.Khaki
        Me.txtBrojStrane.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBrojStrane.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojStrane.Greska = False
        Me.txtBrojStrane.Location = New System.Drawing.Point(646, 504)
        Me.txtBrojStrane.MaxLength = 15
        Me.txtBrojStrane.Name = "txtBrojStrane"
        Me.txtBrojStrane.NumberOnly = False
        Me.txtBrojStrane.SelectOnEnter = True
        Me.txtBrojStrane.Size = New System.Drawing.Size(72, 15)
        Me.txtBrojStrane.TabIndex = 539
        Me.txtBrojStrane.TabStop = False
        Me.txtBrojStrane.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBrojStrane.TotalnoBlokirano = False
        Me.txtBrojStrane.UseFocusColor = True
        '
        'cmdPoslednji
        '
        Me.cmdPoslednji.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPoslednji.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdPoslednji.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPoslednji.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPoslednji.BorderColor = System.Drawing.Color.DimGray
        Me.cmdPoslednji.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPoslednji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPoslednji.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPoslednji.Curvature = 2
        Me.cmdPoslednji.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPoslednji.DropDownMenu = Nothing
        Me.cmdPoslednji.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPoslednji.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPoslednji.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPoslednji.Icon = CType(resources.GetObject("cmdPoslednji.Icon"), System.Drawing.Icon)
        Me.cmdPoslednji.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPoslednji.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPoslednji.Location = New System.Drawing.Point(746, 504)
        Me.cmdPoslednji.Name = "cmdPoslednji"
        Me.cmdPoslednji.Size = New System.Drawing.Size(24, 20)
        Me.cmdPoslednji.TabIndex = 535
        Me.cmdPoslednji.TabStop = False
        Me.cmdPoslednji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPrvi
        '
        Me.cmdPrvi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrvi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdPrvi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPrvi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPrvi.BorderColor = System.Drawing.Color.DimGray
        Me.cmdPrvi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPrvi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPrvi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrvi.Curvature = 2
        Me.cmdPrvi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPrvi.DropDownMenu = Nothing
        Me.cmdPrvi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdPrvi.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdPrvi.ForeColorOvr = System.Drawing.SystemColors.ControlText
        Me.cmdPrvi.Icon = CType(resources.GetObject("cmdPrvi.Icon"), System.Drawing.Icon)
        Me.cmdPrvi.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdPrvi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrvi.Location = New System.Drawing.Point(594, 504)
        Me.cmdPrvi.Name = "cmdPrvi"
        Me.cmdPrvi.Size = New System.Drawing.Size(24, 20)
        Me.cmdPrvi.TabIndex = 538
        Me.cmdPrvi.TabStop = False
        Me.cmdPrvi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGrupnaStampa
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(772, 526)
        Me.Controls.Add(Me.cmdPrethodni)
        Me.Controls.Add(Me.cmdSledeci)
        Me.Controls.Add(Me.txtBrojStrane)
        Me.Controls.Add(Me.cmdPoslednji)
        Me.Controls.Add(Me.cmdPrvi)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tlbObracunDazbina)
        Me.Controls.Add(Me.PrnPrw)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmGrupnaStampa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PRIKAZ PODATAKA ZA ŠTAMPANJE"
        Me.tlbObracunDazbina.ResumeLayout(False)
        Me.tlbObracunDazbina.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
