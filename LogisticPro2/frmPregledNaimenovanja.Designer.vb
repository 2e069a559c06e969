<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPregledNaimenovanja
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPregledNaimenovanja))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line3 = New Logistic.Controls.Line()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Line2 = New Logistic.Controls.Line()
        Me.lblUkBruto = New Logistic.Controls.LabelEx()
        Me.lblUkNeto = New Logistic.Controls.LabelEx()
        Me.lblUkKoleta = New Logistic.Controls.LabelEx()
        Me.lblUkCena = New Logistic.Controls.LabelEx()
        Me.lblUkDopJed = New Logistic.Controls.LabelEx()
        Me.dtgvNaimenovanja = New System.Windows.Forms.DataGridView()
        Me.Line1 = New Logistic.Controls.Line()
        Me.txtBrojKoletaFilter = New Logistic.Controls.TextBoxEx()
        Me.cmdResetFilter = New Logistic.Controls.ButtonEx()
        Me.txtJMFilter = New Logistic.Controls.TextBoxEx()
        Me.txtNetoFilter = New Logistic.Controls.TextBoxEx()
        Me.txtBrutoFilter = New Logistic.Controls.TextBoxEx()
        Me.txtTrgNazivFilter = New Logistic.Controls.TextBoxEx()
        Me.txtTBFilter = New Logistic.Controls.TextBoxEx()
        Me.txtRBFilter = New Logistic.Controls.TextBoxEx()
        Me.txtCenaFilter = New Logistic.Controls.TextBoxEx()
        Me.txtDopJedFilter = New Logistic.Controls.TextBoxEx()
        Me.tlbSpecifikacija = New Logistic.Controls.ToolBarEx()
        Me.cmdSnimi = New Logistic.Controls.ToolbarButtonEx()
        Me.cmdStampaj = New Logistic.Controls.ToolbarButtonEx()
        Me.txtZPFilter = New Logistic.Controls.TextBoxEx()
        CType(Me.dtgvNaimenovanja, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Line3.TabIndex = 13
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(0, 545)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 12)
        Me.Label2.TabIndex = 19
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
        Me.Line2.TabIndex = 20
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'lblUkBruto
        '
        Me.lblUkBruto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUkBruto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkBruto.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkBruto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkBruto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkBruto.Location = New System.Drawing.Point(224, 537)
        Me.lblUkBruto.Name = "lblUkBruto"
        Me.lblUkBruto.Size = New System.Drawing.Size(94, 22)
        Me.lblUkBruto.TabIndex = 14
        Me.lblUkBruto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkNeto
        '
        Me.lblUkNeto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUkNeto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkNeto.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkNeto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkNeto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkNeto.Location = New System.Drawing.Point(332, 537)
        Me.lblUkNeto.Name = "lblUkNeto"
        Me.lblUkNeto.Size = New System.Drawing.Size(94, 22)
        Me.lblUkNeto.TabIndex = 15
        Me.lblUkNeto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkKoleta
        '
        Me.lblUkKoleta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUkKoleta.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkKoleta.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkKoleta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkKoleta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkKoleta.Location = New System.Drawing.Point(442, 537)
        Me.lblUkKoleta.Name = "lblUkKoleta"
        Me.lblUkKoleta.Size = New System.Drawing.Size(94, 22)
        Me.lblUkKoleta.TabIndex = 16
        Me.lblUkKoleta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkCena
        '
        Me.lblUkCena.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUkCena.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkCena.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkCena.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkCena.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkCena.Location = New System.Drawing.Point(560, 537)
        Me.lblUkCena.Name = "lblUkCena"
        Me.lblUkCena.Size = New System.Drawing.Size(94, 22)
        Me.lblUkCena.TabIndex = 17
        Me.lblUkCena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUkDopJed
        '
        Me.lblUkDopJed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUkDopJed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblUkDopJed.BorderColor = System.Drawing.Color.LightSlateGray
        Me.lblUkDopJed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUkDopJed.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblUkDopJed.Location = New System.Drawing.Point(658, 537)
        Me.lblUkDopJed.Name = "lblUkDopJed"
        Me.lblUkDopJed.Size = New System.Drawing.Size(94, 22)
        Me.lblUkDopJed.TabIndex = 18
        Me.lblUkDopJed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtgvNaimenovanja
        '
        Me.dtgvNaimenovanja.AllowUserToAddRows = False
        Me.dtgvNaimenovanja.AllowUserToDeleteRows = False
        Me.dtgvNaimenovanja.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvNaimenovanja.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgvNaimenovanja.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvNaimenovanja.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dtgvNaimenovanja.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvNaimenovanja.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvNaimenovanja.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dtgvNaimenovanja.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvNaimenovanja.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgvNaimenovanja.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvNaimenovanja.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtgvNaimenovanja.EnableHeadersVisualStyles = False
        Me.dtgvNaimenovanja.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvNaimenovanja.Location = New System.Drawing.Point(1, 60)
        Me.dtgvNaimenovanja.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.dtgvNaimenovanja.Name = "dtgvNaimenovanja"
        Me.dtgvNaimenovanja.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgvNaimenovanja.RowHeadersWidth = 30
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvNaimenovanja.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dtgvNaimenovanja.Size = New System.Drawing.Size(912, 446)
        Me.dtgvNaimenovanja.TabIndex = 0
        Me.dtgvNaimenovanja.VirtualMode = True
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(1, 506)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(912, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 2
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        Me.Line1.Visible = False
        '
        'txtBrojKoletaFilter
        '
        Me.txtBrojKoletaFilter.AcceptsEnter = True
        Me.txtBrojKoletaFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrojKoletaFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrojKoletaFilter.Blokirano = False
        Me.txtBrojKoletaFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrojKoletaFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtBrojKoletaFilter.BrojDecimala = 0
        Me.txtBrojKoletaFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtBrojKoletaFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrojKoletaFilter.Greska = False
        Me.txtBrojKoletaFilter.Location = New System.Drawing.Point(655, 508)
        Me.txtBrojKoletaFilter.Name = "txtBrojKoletaFilter"
        Me.txtBrojKoletaFilter.NumberOnly = True
        Me.txtBrojKoletaFilter.SelectOnEnter = False
        Me.txtBrojKoletaFilter.Size = New System.Drawing.Size(66, 22)
        Me.txtBrojKoletaFilter.TabIndex = 10
        Me.txtBrojKoletaFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBrojKoletaFilter.TotalnoBlokirano = False
        Me.txtBrojKoletaFilter.UseFocusColor = True
        '
        'cmdResetFilter
        '
        Me.cmdResetFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdResetFilter.BackColor = System.Drawing.Color.Lavender
        Me.cmdResetFilter.BackColorButtonDown = System.Drawing.Color.Lavender
        Me.cmdResetFilter.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdResetFilter.BorderColor = System.Drawing.Color.LightSlateGray
        Me.cmdResetFilter.BorderColorOvr = System.Drawing.Color.SlateGray
        Me.cmdResetFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdResetFilter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdResetFilter.Curvature = 4
        Me.cmdResetFilter.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdResetFilter.DropDownMenu = Nothing
        Me.cmdResetFilter.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdResetFilter.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdResetFilter.Icon = CType(resources.GetObject("cmdResetFilter.Icon"), System.Drawing.Icon)
        Me.cmdResetFilter.IconSize = New System.Drawing.Size(16, 16)
        Me.cmdResetFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdResetFilter.Location = New System.Drawing.Point(3, 508)
        Me.cmdResetFilter.Name = "cmdResetFilter"
        Me.cmdResetFilter.Size = New System.Drawing.Size(22, 22)
        Me.cmdResetFilter.TabIndex = 1
        Me.cmdResetFilter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtJMFilter
        '
        Me.txtJMFilter.AcceptsEnter = True
        Me.txtJMFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJMFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMFilter.Blokirano = False
        Me.txtJMFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtJMFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtJMFilter.BrojDecimala = 0
        Me.txtJMFilter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtJMFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtJMFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMFilter.Greska = False
        Me.txtJMFilter.Location = New System.Drawing.Point(438, 508)
        Me.txtJMFilter.Name = "txtJMFilter"
        Me.txtJMFilter.NumberOnly = False
        Me.txtJMFilter.SelectOnEnter = False
        Me.txtJMFilter.Size = New System.Drawing.Size(68, 22)
        Me.txtJMFilter.TabIndex = 7
        Me.txtJMFilter.TotalnoBlokirano = False
        Me.txtJMFilter.UseFocusColor = True
        '
        'txtNetoFilter
        '
        Me.txtNetoFilter.AcceptsEnter = True
        Me.txtNetoFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNetoFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtNetoFilter.Blokirano = False
        Me.txtNetoFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNetoFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtNetoFilter.BrojDecimala = 2
        Me.txtNetoFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtNetoFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNetoFilter.Greska = False
        Me.txtNetoFilter.Location = New System.Drawing.Point(580, 508)
        Me.txtNetoFilter.Name = "txtNetoFilter"
        Me.txtNetoFilter.NumberOnly = True
        Me.txtNetoFilter.SelectOnEnter = False
        Me.txtNetoFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtNetoFilter.TabIndex = 9
        Me.txtNetoFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNetoFilter.TotalnoBlokirano = False
        Me.txtNetoFilter.UseFocusColor = True
        '
        'txtBrutoFilter
        '
        Me.txtBrutoFilter.AcceptsEnter = True
        Me.txtBrutoFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBrutoFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtBrutoFilter.Blokirano = False
        Me.txtBrutoFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBrutoFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtBrutoFilter.BrojDecimala = 2
        Me.txtBrutoFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtBrutoFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBrutoFilter.Greska = False
        Me.txtBrutoFilter.Location = New System.Drawing.Point(506, 508)
        Me.txtBrutoFilter.Name = "txtBrutoFilter"
        Me.txtBrutoFilter.NumberOnly = True
        Me.txtBrutoFilter.SelectOnEnter = False
        Me.txtBrutoFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtBrutoFilter.TabIndex = 8
        Me.txtBrutoFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBrutoFilter.TotalnoBlokirano = False
        Me.txtBrutoFilter.UseFocusColor = True
        '
        'txtTrgNazivFilter
        '
        Me.txtTrgNazivFilter.AcceptsEnter = True
        Me.txtTrgNazivFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTrgNazivFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrgNazivFilter.Blokirano = False
        Me.txtTrgNazivFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTrgNazivFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtTrgNazivFilter.BrojDecimala = 0
        Me.txtTrgNazivFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtTrgNazivFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTrgNazivFilter.Greska = False
        Me.txtTrgNazivFilter.Location = New System.Drawing.Point(298, 508)
        Me.txtTrgNazivFilter.Name = "txtTrgNazivFilter"
        Me.txtTrgNazivFilter.NumberOnly = False
        Me.txtTrgNazivFilter.SelectOnEnter = False
        Me.txtTrgNazivFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtTrgNazivFilter.TabIndex = 5
        Me.txtTrgNazivFilter.TotalnoBlokirano = False
        Me.txtTrgNazivFilter.UseFocusColor = True
        '
        'txtTBFilter
        '
        Me.txtTBFilter.AcceptsEnter = True
        Me.txtTBFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTBFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtTBFilter.Blokirano = False
        Me.txtTBFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTBFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtTBFilter.BrojDecimala = 0
        Me.txtTBFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtTBFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTBFilter.Greska = False
        Me.txtTBFilter.Location = New System.Drawing.Point(224, 508)
        Me.txtTBFilter.Name = "txtTBFilter"
        Me.txtTBFilter.NumberOnly = False
        Me.txtTBFilter.SelectOnEnter = False
        Me.txtTBFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtTBFilter.TabIndex = 4
        Me.txtTBFilter.TotalnoBlokirano = False
        Me.txtTBFilter.UseFocusColor = True
        '
        'txtRBFilter
        '
        Me.txtRBFilter.AcceptsEnter = True
        Me.txtRBFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRBFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtRBFilter.Blokirano = False
        Me.txtRBFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtRBFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtRBFilter.BrojDecimala = 0
        Me.txtRBFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtRBFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRBFilter.Greska = False
        Me.txtRBFilter.Location = New System.Drawing.Point(150, 508)
        Me.txtRBFilter.Name = "txtRBFilter"
        Me.txtRBFilter.NumberOnly = True
        Me.txtRBFilter.SelectOnEnter = False
        Me.txtRBFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtRBFilter.TabIndex = 3
        Me.txtRBFilter.TotalnoBlokirano = False
        Me.txtRBFilter.UseFocusColor = True
        '
        'txtCenaFilter
        '
        Me.txtCenaFilter.AcceptsEnter = True
        Me.txtCenaFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCenaFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtCenaFilter.Blokirano = False
        Me.txtCenaFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtCenaFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtCenaFilter.BrojDecimala = 2
        Me.txtCenaFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtCenaFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCenaFilter.Greska = False
        Me.txtCenaFilter.Location = New System.Drawing.Point(723, 508)
        Me.txtCenaFilter.Name = "txtCenaFilter"
        Me.txtCenaFilter.NumberOnly = True
        Me.txtCenaFilter.SelectOnEnter = False
        Me.txtCenaFilter.Size = New System.Drawing.Size(74, 22)
        Me.txtCenaFilter.TabIndex = 11
        Me.txtCenaFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCenaFilter.TotalnoBlokirano = False
        Me.txtCenaFilter.UseFocusColor = True
        '
        'txtDopJedFilter
        '
        Me.txtDopJedFilter.AcceptsEnter = True
        Me.txtDopJedFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDopJedFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtDopJedFilter.Blokirano = False
        Me.txtDopJedFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtDopJedFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtDopJedFilter.BrojDecimala = 2
        Me.txtDopJedFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtDopJedFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDopJedFilter.Greska = False
        Me.txtDopJedFilter.Location = New System.Drawing.Point(798, 508)
        Me.txtDopJedFilter.Name = "txtDopJedFilter"
        Me.txtDopJedFilter.NumberOnly = True
        Me.txtDopJedFilter.SelectOnEnter = False
        Me.txtDopJedFilter.Size = New System.Drawing.Size(66, 22)
        Me.txtDopJedFilter.TabIndex = 12
        Me.txtDopJedFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDopJedFilter.TotalnoBlokirano = False
        Me.txtDopJedFilter.UseFocusColor = True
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
        'txtZPFilter
        '
        Me.txtZPFilter.AcceptsEnter = True
        Me.txtZPFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZPFilter.BackColor = System.Drawing.SystemColors.Window
        Me.txtZPFilter.Blokirano = False
        Me.txtZPFilter.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtZPFilter.BojaGreska = System.Drawing.Color.Red
        Me.txtZPFilter.BrojDecimala = 0
        Me.txtZPFilter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtZPFilter.FocusColor = System.Drawing.Color.LightBlue
        Me.txtZPFilter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZPFilter.Greska = False
        Me.txtZPFilter.Location = New System.Drawing.Point(373, 508)
        Me.txtZPFilter.Name = "txtZPFilter"
        Me.txtZPFilter.NumberOnly = False
        Me.txtZPFilter.SelectOnEnter = False
        Me.txtZPFilter.Size = New System.Drawing.Size(64, 22)
        Me.txtZPFilter.TabIndex = 6
        Me.txtZPFilter.TotalnoBlokirano = False
        Me.txtZPFilter.UseFocusColor = True
        '
        'frmPregledNaimenovanja
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(914, 584)
        Me.Controls.Add(Me.txtZPFilter)
        Me.Controls.Add(Me.tlbSpecifikacija)
        Me.Controls.Add(Me.txtDopJedFilter)
        Me.Controls.Add(Me.txtBrojKoletaFilter)
        Me.Controls.Add(Me.cmdResetFilter)
        Me.Controls.Add(Me.txtCenaFilter)
        Me.Controls.Add(Me.txtJMFilter)
        Me.Controls.Add(Me.txtNetoFilter)
        Me.Controls.Add(Me.txtBrutoFilter)
        Me.Controls.Add(Me.txtTrgNazivFilter)
        Me.Controls.Add(Me.txtTBFilter)
        Me.Controls.Add(Me.txtRBFilter)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.dtgvNaimenovanja)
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
        Me.Name = "frmPregledNaimenovanja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PREGLED UNETIH VREDNOSTI ZA NAIMENOVANJA"
        CType(Me.dtgvNaimenovanja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlbSpecifikacija.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents lblUkBruto As Logistic.Controls.LabelEx
    Friend WithEvents lblUkNeto As Logistic.Controls.LabelEx
    Friend WithEvents lblUkKoleta As Logistic.Controls.LabelEx
    Friend WithEvents lblUkCena As Logistic.Controls.LabelEx
    Friend WithEvents dtgvNaimenovanja As System.Windows.Forms.DataGridView
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents txtBrojKoletaFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdResetFilter As Logistic.Controls.ButtonEx
    Friend WithEvents txtJMFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNetoFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBrutoFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTrgNazivFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTBFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtRBFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtCenaFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents txtDopJedFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents tlbSpecifikacija As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents txtZPFilter As Logistic.Controls.TextBoxEx
    Friend WithEvents lblUkDopJed As Logistic.Controls.LabelEx
End Class
