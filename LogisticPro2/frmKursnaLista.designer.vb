<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKursnaLista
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
    Friend WithEvents tlbKursnaLista As Logistic.Controls.ToolBarEx
    Friend WithEvents dtgKursnaLista As Logistic.Controls.DataGridEx
    Friend WithEvents ilstKLista As System.Windows.Forms.ImageList
    Friend WithEvents dtDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdNova As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents cmdImport As Logistic.Controls.ToolbarButtonEx

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmKursnaLista))
        Me.tlbKursnaLista = New Logistic.Controls.ToolBarEx
        Me.cmdNova = New Logistic.Controls.ToolbarButtonEx
        Me.cmdImport = New Logistic.Controls.ToolbarButtonEx
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx
        Me.ToolbarButtonEx1 = New Logistic.Controls.ToolbarButtonEx
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtDatum = New System.Windows.Forms.DateTimePicker
        Me.ilstKLista = New System.Windows.Forms.ImageList(Me.components)
        Me.dtgKursnaLista = New Logistic.Controls.DataGridEx
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Line3 = New Logistic.Controls.Line
        Me.tlbKursnaLista.SuspendLayout()
        CType(Me.dtgKursnaLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlbKursnaLista
        '
        Me.tlbKursnaLista.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbKursnaLista.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.tlbKursnaLista.Buttons.Add(Me.cmdNova)
        Me.tlbKursnaLista.Buttons.Add(Me.cmdImport)
        Me.tlbKursnaLista.Buttons.Add(Me.cmdSnimi)
        Me.tlbKursnaLista.Buttons.Add(Me.ToolbarButtonEx1)
        Me.tlbKursnaLista.Buttons.Add(Me.cmdStampaj)
        Me.tlbKursnaLista.ButtonSize = New System.Drawing.Size(52, 56)
        Me.tlbKursnaLista.Controls.Add(Me.Label5)
        Me.tlbKursnaLista.Controls.Add(Me.dtDatum)
        Me.tlbKursnaLista.Controls.Add(Me.cmdNova)
        Me.tlbKursnaLista.Controls.Add(Me.cmdImport)
        Me.tlbKursnaLista.Controls.Add(Me.cmdSnimi)
        Me.tlbKursnaLista.Controls.Add(Me.ToolbarButtonEx1)
        Me.tlbKursnaLista.Controls.Add(Me.cmdStampaj)
        Me.tlbKursnaLista.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlbKursnaLista.Image = Nothing
        Me.tlbKursnaLista.LineColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tlbKursnaLista.LineColor2 = System.Drawing.Color.Lavender
        Me.tlbKursnaLista.Location = New System.Drawing.Point(0, 0)
        Me.tlbKursnaLista.Name = "tlbKursnaLista"
        Me.tlbKursnaLista.Size = New System.Drawing.Size(474, 58)
        Me.tlbKursnaLista.TabIndex = 26
        '
        'cmdNova
        '
        Me.cmdNova.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdNova.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdNova.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdNova.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdNova.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNova.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdNova.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdNova.ForeColor2 = System.Drawing.Color.MidnightBlue
        Me.cmdNova.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdNova.Icon = CType(resources.GetObject("cmdNova.Icon"), System.Drawing.Icon)
        Me.cmdNova.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdNova.Image = CType(resources.GetObject("cmdNova.Image"), System.Drawing.Image)
        Me.cmdNova.Location = New System.Drawing.Point(0, 0)
        Me.cmdNova.Name = "cmdNova"
        Me.cmdNova.Pushed = False
        Me.cmdNova.Size = New System.Drawing.Size(52, 56)
        Me.cmdNova.Style = Logistic.Controls.ButtonStyle.ImageAndText
        Me.cmdNova.TabIndex = 33
        Me.cmdNova.TabStop = False
        Me.cmdNova.Text = "Nova"
        '
        'cmdImport
        '
        Me.cmdImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.cmdImport.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmdImport.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdImport.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.cmdImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdImport.DefaulSize = New System.Drawing.Size(32, 32)
        Me.cmdImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdImport.ForeColor2 = System.Drawing.Color.MidnightBlue
        Me.cmdImport.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdImport.Icon = Nothing
        Me.cmdImport.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdImport.Image = CType(resources.GetObject("cmdImport.Image"), System.Drawing.Image)
        Me.cmdImport.Location = New System.Drawing.Point(52, 0)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Pushed = False
        Me.cmdImport.Size = New System.Drawing.Size(52, 56)
        Me.cmdImport.Style = Logistic.Controls.ButtonStyle.ImageOnly
        Me.cmdImport.TabIndex = 37
        Me.cmdImport.TabStop = False
        Me.cmdImport.Text = "Uvezi"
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
        Me.cmdSnimi.ForeColor2 = System.Drawing.Color.MidnightBlue
        Me.cmdSnimi.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.Icon = CType(resources.GetObject("cmdSnimi.Icon"), System.Drawing.Icon)
        Me.cmdSnimi.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdSnimi.Image = CType(resources.GetObject("cmdSnimi.Image"), System.Drawing.Image)
        Me.cmdSnimi.Location = New System.Drawing.Point(104, 0)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Pushed = False
        Me.cmdSnimi.Size = New System.Drawing.Size(52, 56)
        Me.cmdSnimi.Style = Logistic.Controls.ButtonStyle.ImageOnly
        Me.cmdSnimi.TabIndex = 34
        Me.cmdSnimi.TabStop = False
        Me.cmdSnimi.Text = "Snimi"
        '
        'ToolbarButtonEx1
        '
        Me.ToolbarButtonEx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ToolbarButtonEx1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ToolbarButtonEx1.BorderColor = System.Drawing.Color.LightSlateGray
        Me.ToolbarButtonEx1.ClickColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ToolbarButtonEx1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ToolbarButtonEx1.DefaulSize = New System.Drawing.Size(32, 32)
        Me.ToolbarButtonEx1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolbarButtonEx1.ForeColor2 = System.Drawing.Color.MidnightBlue
        Me.ToolbarButtonEx1.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.ToolbarButtonEx1.Icon = Nothing
        Me.ToolbarButtonEx1.IconSize = New System.Drawing.Size(24, 24)
        Me.ToolbarButtonEx1.Image = Nothing
        Me.ToolbarButtonEx1.Location = New System.Drawing.Point(156, 0)
        Me.ToolbarButtonEx1.Name = "ToolbarButtonEx1"
        Me.ToolbarButtonEx1.Pushed = False
        Me.ToolbarButtonEx1.Size = New System.Drawing.Size(4, 56)
        Me.ToolbarButtonEx1.Style = Logistic.Controls.ButtonStyle.Separator
        Me.ToolbarButtonEx1.TabIndex = 35
        Me.ToolbarButtonEx1.TabStop = False
        Me.ToolbarButtonEx1.Text = "ToolbarButtonEx1"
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
        Me.cmdStampaj.ForeColor2 = System.Drawing.Color.MidnightBlue
        Me.cmdStampaj.HoverColor = System.Drawing.Color.LightSteelBlue
        Me.cmdStampaj.Icon = CType(resources.GetObject("cmdStampaj.Icon"), System.Drawing.Icon)
        Me.cmdStampaj.IconSize = New System.Drawing.Size(38, 38)
        Me.cmdStampaj.Image = CType(resources.GetObject("cmdStampaj.Image"), System.Drawing.Image)
        Me.cmdStampaj.Location = New System.Drawing.Point(160, 0)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Pushed = False
        Me.cmdStampaj.Size = New System.Drawing.Size(52, 56)
        Me.cmdStampaj.Style = Logistic.Controls.ButtonStyle.ImageOnly
        Me.cmdStampaj.TabIndex = 36
        Me.cmdStampaj.TabStop = False
        Me.cmdStampaj.Text = "Štampaj"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(312, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 18)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Datum:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtDatum
        '
        Me.dtDatum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatum.Location = New System.Drawing.Point(366, 4)
        Me.dtDatum.Name = "dtDatum"
        Me.dtDatum.Size = New System.Drawing.Size(106, 22)
        Me.dtDatum.TabIndex = 32
        '
        'ilstKLista
        '
        Me.ilstKLista.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilstKLista.ImageSize = New System.Drawing.Size(24, 24)
        Me.ilstKLista.TransparentColor = System.Drawing.Color.Transparent
        '
        'dtgKursnaLista
        '
        Me.dtgKursnaLista.AllowNavigation = False
        Me.dtgKursnaLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgKursnaLista.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgKursnaLista.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgKursnaLista.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgKursnaLista.CaptionVisible = False
        Me.dtgKursnaLista.DataMember = ""
        Me.dtgKursnaLista.FlatMode = True
        Me.dtgKursnaLista.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgKursnaLista.ForeColor = System.Drawing.Color.Black
        Me.dtgKursnaLista.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgKursnaLista.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgKursnaLista.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgKursnaLista.LinkColor = System.Drawing.Color.White
        Me.dtgKursnaLista.Location = New System.Drawing.Point(2, 60)
        Me.dtgKursnaLista.Name = "dtgKursnaLista"
        Me.dtgKursnaLista.ParentRowsVisible = False
        Me.dtgKursnaLista.PreferredRowHeight = 20
        Me.dtgKursnaLista.RowHeadersVisible = False
        Me.dtgKursnaLista.RowHeaderWidth = 0
        Me.dtgKursnaLista.Size = New System.Drawing.Size(470, 362)
        Me.dtgKursnaLista.TabIndex = 28
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 424)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(474, 24)
        Me.lblStatus.TabIndex = 31
        Me.lblStatus.Text = "(F4) Novi    (Enter) Snimi    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 422)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(474, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 32
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'frmKursnaLista
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(474, 448)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.dtgKursnaLista)
        Me.Controls.Add(Me.tlbKursnaLista)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKursnaLista"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KURSNA LISTA"
        Me.tlbKursnaLista.ResumeLayout(False)
        CType(Me.dtgKursnaLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Stil As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents KolonaValuta As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaNaziv As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaKurs As Logistic.Controls.DataGridTextBoxExColumn
    Friend WithEvents KolonaVaziZa As Logistic.Controls.DataGridNoControlColumn

End Class
