<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaCarinskihDazbina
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
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents lblUkBruto As Logistic.Controls.LabelEx
    Friend WithEvents lblUkNeto As Logistic.Controls.LabelEx
    Friend WithEvents lblUkKoleta As Logistic.Controls.LabelEx
    Friend WithEvents lblUkCena As Logistic.Controls.LabelEx
    Friend WithEvents dtgvDazbine As System.Windows.Forms.DataGridView
    Friend WithEvents tlbSpecifikacija As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents lblUkDopJed As Logistic.Controls.LabelEx
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListaCarinskihDazbina))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Line2 = New Logistic.Controls.Line()
        Me.lblUkBruto = New Logistic.Controls.LabelEx()
        Me.lblUkNeto = New Logistic.Controls.LabelEx()
        Me.lblUkKoleta = New Logistic.Controls.LabelEx()
        Me.lblUkCena = New Logistic.Controls.LabelEx()
        Me.lblUkDopJed = New Logistic.Controls.LabelEx()
        Me.dtgvDazbine = New System.Windows.Forms.DataGridView()
        Me.tlbSpecifikacija = New Logistic.Controls.ToolBarEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        CType(Me.dtgvDazbine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlbSpecifikacija.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(0, 564)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(914, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "(Esc) - Izlaz"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line3
        '
        Me.Line3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(2, 533)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 1
        Me.Line3.Size = New System.Drawing.Size(910, 1)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line3.TabIndex = 9
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(0, 545)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 12)
        Me.Label2.TabIndex = 292
        Me.Label2.Text = "U K U P N O:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 562)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(914, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 294
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'lblUkBruto
        '
        Me.lblUkBruto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkBruto.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkBruto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkBruto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkBruto.Location = New System.Drawing.Point(224, 537)
        Me.lblUkBruto.Name = "lblUkBruto"
        Me.lblUkBruto.Size = New System.Drawing.Size(94, 22)
        Me.lblUkBruto.TabIndex = 11
        Me.lblUkBruto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkNeto
        '
        Me.lblUkNeto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkNeto.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkNeto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkNeto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkNeto.Location = New System.Drawing.Point(332, 537)
        Me.lblUkNeto.Name = "lblUkNeto"
        Me.lblUkNeto.Size = New System.Drawing.Size(94, 22)
        Me.lblUkNeto.TabIndex = 12
        Me.lblUkNeto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkKoleta
        '
        Me.lblUkKoleta.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkKoleta.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkKoleta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkKoleta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkKoleta.Location = New System.Drawing.Point(442, 537)
        Me.lblUkKoleta.Name = "lblUkKoleta"
        Me.lblUkKoleta.Size = New System.Drawing.Size(94, 22)
        Me.lblUkKoleta.TabIndex = 13
        Me.lblUkKoleta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkCena
        '
        Me.lblUkCena.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkCena.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkCena.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkCena.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkCena.Location = New System.Drawing.Point(554, 537)
        Me.lblUkCena.Name = "lblUkCena"
        Me.lblUkCena.Size = New System.Drawing.Size(94, 22)
        Me.lblUkCena.TabIndex = 14
        Me.lblUkCena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkDopJed
        '
        Me.lblUkDopJed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkDopJed.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkDopJed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkDopJed.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkDopJed.Location = New System.Drawing.Point(658, 537)
        Me.lblUkDopJed.Name = "lblUkDopJed"
        Me.lblUkDopJed.Size = New System.Drawing.Size(94, 22)
        Me.lblUkDopJed.TabIndex = 15
        Me.lblUkDopJed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtgvDazbine
        '
        Me.dtgvDazbine.AllowUserToAddRows = False
        Me.dtgvDazbine.AllowUserToDeleteRows = False
        Me.dtgvDazbine.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvDazbine.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dtgvDazbine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvDazbine.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dtgvDazbine.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvDazbine.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvDazbine.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dtgvDazbine.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvDazbine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dtgvDazbine.ColumnHeadersHeight = 24
        Me.dtgvDazbine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 10.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvDazbine.DefaultCellStyle = DataGridViewCellStyle7
        Me.dtgvDazbine.EnableHeadersVisualStyles = False
        Me.dtgvDazbine.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvDazbine.Location = New System.Drawing.Point(0, 58)
        Me.dtgvDazbine.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.dtgvDazbine.Name = "dtgvDazbine"
        Me.dtgvDazbine.ReadOnly = True
        Me.dtgvDazbine.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgvDazbine.RowHeadersWidth = 30
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvDazbine.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dtgvDazbine.Size = New System.Drawing.Size(912, 475)
        Me.dtgvDazbine.TabIndex = 0
        Me.dtgvDazbine.VirtualMode = True
        '
        'tlbSpecifikacija
        '
        Me.tlbSpecifikacija.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbSpecifikacija.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbSpecifikacija.Buttons.Add(Me.cmdSnimi)
        Me.tlbSpecifikacija.Buttons.Add(Me.cmdStampaj)
        Me.tlbSpecifikacija.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbSpecifikacija.Controls.Add(Me.cmdSnimi)
        Me.tlbSpecifikacija.Controls.Add(Me.cmdStampaj)
        Me.tlbSpecifikacija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbSpecifikacija.Image = Nothing
        Me.tlbSpecifikacija.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbSpecifikacija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbSpecifikacija.Location = New System.Drawing.Point(0, 0)
        Me.tlbSpecifikacija.Name = "tlbSpecifikacija"
        Me.tlbSpecifikacija.Size = New System.Drawing.Size(914, 58)
        Me.tlbSpecifikacija.TabIndex = 308
        Me.tlbSpecifikacija.Visible = False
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
        Me.cmdSnimi.Location = New System.Drawing.Point(0, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.TabIndex = 0
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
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
        Me.cmdStampaj.Location = New System.Drawing.Point(52, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.TabIndex = 1
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        Me.cmdStampaj.Visible = False
        '
        'frmListaCarinskihDazbina
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(914, 584)
        Me.Controls.Add(Me.tlbSpecifikacija)
        Me.Controls.Add(Me.dtgvDazbine)
        Me.Controls.Add(Me.lblUkBruto)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblUkNeto)
        Me.Controls.Add(Me.lblUkKoleta)
        Me.Controls.Add(Me.lblUkCena)
        Me.Controls.Add(Me.lblUkDopJed)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListaCarinskihDazbina"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LISTA OBRAČUNATIH CARINSKIH DAŽBINA"
        CType(Me.dtgvDazbine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlbSpecifikacija.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KolonaBrojJCI As DataGridViewTextBoxColumn
    Friend WithEvents KolonaRBNaim As DataGridViewTextBoxColumn
    Friend WithEvents KolonaSifra As DataGridViewTextBoxColumn
    Friend WithEvents KolonaOpis As DataGridViewTextBoxColumn
    Friend WithEvents KolonaOsnovica As DataGridViewTextBoxColumn
    Friend WithEvents KolonaStopa As DataGridViewTextBoxColumn
    Friend WithEvents KolonaIznos As DataGridViewTextBoxColumn
End Class
