<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIspraveSpecifikacija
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tlbSpecifikacija As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdNovi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdOk As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents dtgvIsprave As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIspraveSpecifikacija))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tlbSpecifikacija = New Logistic.Controls.ToolBarEx()
        Me.cmdNovi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdBrisi = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdOk = New Logistic.Controls.ToolbarButtonEx()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.dtgvIsprave = New System.Windows.Forms.DataGridView()
        Me.tlbSpecifikacija.SuspendLayout()
        CType(Me.dtgvIsprave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 316)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(558, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 295
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 318)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(558, 24)
        Me.Label4.TabIndex = 294
        Me.Label4.Text = "(F4) - Šifarnik    (F7) - Nova stavka     (F8) - Obriši stavku    (ENTER) -" &
    " Ok    (Esc) - Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlbSpecifikacija
        '
        Me.tlbSpecifikacija.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbSpecifikacija.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbSpecifikacija.Buttons.Add(Me.cmdNovi)
        Me.tlbSpecifikacija.Buttons.Add(Me.cmdBrisi)
        Me.tlbSpecifikacija.Buttons.Add(Me.ToolbarButtonEx1)
        Me.tlbSpecifikacija.Buttons.Add(Me.cmdOk)
        Me.tlbSpecifikacija.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbSpecifikacija.Controls.Add(Me.cmdNovi)
        Me.tlbSpecifikacija.Controls.Add(Me.cmdBrisi)
        Me.tlbSpecifikacija.Controls.Add(Me.ToolbarButtonEx1)
        Me.tlbSpecifikacija.Controls.Add(Me.cmdOk)
        Me.tlbSpecifikacija.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbSpecifikacija.Image = Nothing
        Me.tlbSpecifikacija.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbSpecifikacija.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbSpecifikacija.Location = New System.Drawing.Point(0, 0)
        Me.tlbSpecifikacija.Name = "tlbSpecifikacija"
        Me.tlbSpecifikacija.Size = New System.Drawing.Size(558, 58)
        Me.tlbSpecifikacija.TabIndex = 296
        '
        'cmdNovi
        '
        Me.cmdNovi.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdNovi.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdNovi.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNovi.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdNovi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNovi.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdNovi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNovi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdNovi.ForeColor2 = System.Drawing.Color.White
        Me.cmdNovi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdNovi.Icon = Nothing
        Me.cmdNovi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdNovi.Image = CType(resources.GetObject("cmdNovi.Image"), System.Drawing.Image)
        Me.cmdNovi.Location = New System.Drawing.Point(0, 0)
        Me.cmdNovi.Name = "cmdNovi"
        Me.cmdNovi.Pushed = False
        Me.cmdNovi.Size = New System.Drawing.Size(52, 56)
        Me.cmdNovi.Style = Logistic.Controls.ButtonStyle.Button
        Me.cmdNovi.TabIndex = 0
        Me.cmdNovi.TabStop = False
        Me.cmdNovi.Text = "Novi"
        Me.ToolTip1.SetToolTip(Me.cmdNovi, "Nova stavka.")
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
        Me.cmdBrisi.Icon = Nothing
        Me.cmdBrisi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdBrisi.Image = CType(resources.GetObject("cmdBrisi.Image"), System.Drawing.Image)
        Me.cmdBrisi.Location = New System.Drawing.Point(52, 0)
        Me.cmdBrisi.Name = "cmdBrisi"
        Me.cmdBrisi.Pushed = False
        Me.cmdBrisi.Size = New System.Drawing.Size(52, 56)
        Me.cmdBrisi.Style = Logistic.Controls.ButtonStyle.Button
        Me.cmdBrisi.TabIndex = 1
        Me.cmdBrisi.TabStop = False
        Me.cmdBrisi.Text = "Briši"
        Me.ToolTip1.SetToolTip(Me.cmdBrisi, "Briši stavku.")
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
        Me.ToolbarButtonEx1.Location = New System.Drawing.Point(104, 0)
        Me.ToolbarButtonEx1.Name = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Pushed = False
        Me.ToolbarButtonEx1.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.ToolbarButtonEx1.TabIndex = 2
        Me.ToolbarButtonEx1.TabStop = False
        Me.ToolbarButtonEx1.Text = "ToolbarButtonEx1"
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
        Me.cmdOk.Icon = Nothing
        Me.cmdOk.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdOk.Image = CType(resources.GetObject("cmdOk.Image"), System.Drawing.Image)
        Me.cmdOk.Location = New System.Drawing.Point(108, 0)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Pushed = False
        Me.cmdOk.Size = New System.Drawing.Size(52, 56)
        Me.cmdOk.Style = Logistic.Controls.ButtonStyle.Button
        Me.cmdOk.TabIndex = 6
        Me.cmdOk.TabStop = False
        Me.cmdOk.Text = "Ok"
        Me.ToolTip1.SetToolTip(Me.cmdOk, "Potvrdi unos.")
        '
        'dtgvIsprave
        '
        Me.dtgvIsprave.AllowUserToAddRows = False
        Me.dtgvIsprave.AllowUserToDeleteRows = False
        Me.dtgvIsprave.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvIsprave.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgvIsprave.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvIsprave.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dtgvIsprave.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvIsprave.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvIsprave.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dtgvIsprave.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvIsprave.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgvIsprave.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvIsprave.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtgvIsprave.EnableHeadersVisualStyles = False
        Me.dtgvIsprave.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvIsprave.Location = New System.Drawing.Point(0, 59)
        Me.dtgvIsprave.Name = "dtgvIsprave"
        Me.dtgvIsprave.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgvIsprave.RowHeadersWidth = 25
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvIsprave.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dtgvIsprave.Size = New System.Drawing.Size(559, 256)
        Me.dtgvIsprave.TabIndex = 314
        Me.dtgvIsprave.VirtualMode = True
        '
        'frmIspraveSpecifikacija
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(558, 342)
        Me.Controls.Add(Me.dtgvIsprave)
        Me.Controls.Add(Me.tlbSpecifikacija)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIspraveSpecifikacija"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PRILOŽENE ISPRAVE I DODATNE INFORMACIJE - RUBRIKA 44"
        Me.tlbSpecifikacija.ResumeLayout(False)
        CType(Me.dtgvIsprave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colRedniBroj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSifra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBrojDokumenta As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
