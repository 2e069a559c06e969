<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCarinskaTarifa
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim StilNaslov As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StilRed As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StilAlternativni As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StilTekst As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StilCentar As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StilBroj As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dtgvTB = New System.Windows.Forms.DataGridView()
        Me.colTarifnaOznaka = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNaimenovanje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStopa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPDV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEUPovlastica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Line2 = New Logistic.Controls.Line()
        Me.txtTarifniBroj = New Logistic.Controls.TextBoxEx()
        Me.txtNaimenovanje = New Logistic.Controls.TextBoxEx()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        CType(Me.dtgvTB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtgvTB
        '
        Me.dtgvTB.AllowUserToAddRows = False
        Me.dtgvTB.AllowUserToDeleteRows = False
        Me.dtgvTB.AllowUserToResizeRows = False
        StilAlternativni.BackColor = System.Drawing.Color.AliceBlue
        Me.dtgvTB.AlternatingRowsDefaultCellStyle = StilAlternativni
        Me.dtgvTB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvTB.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dtgvTB.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvTB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvTB.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        StilNaslov.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        StilNaslov.BackColor = System.Drawing.Color.LightSteelBlue
        StilNaslov.Font = New System.Drawing.Font("Tahoma", 9.0!)
        StilNaslov.ForeColor = System.Drawing.Color.MidnightBlue
        StilNaslov.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvTB.ColumnHeadersDefaultCellStyle = StilNaslov
        Me.dtgvTB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvTB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTarifnaOznaka, Me.colNaimenovanje, Me.colJM, Me.colStopa, Me.colPDV, Me.colEUPovlastica})
        StilRed.BackColor = System.Drawing.Color.White
        StilRed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        StilRed.ForeColor = System.Drawing.Color.Black
        StilRed.SelectionBackColor = System.Drawing.Color.Khaki
        StilRed.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvTB.DefaultCellStyle = StilRed
        Me.dtgvTB.EnableHeadersVisualStyles = False
        Me.dtgvTB.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvTB.Location = New System.Drawing.Point(1, 2)
        Me.dtgvTB.MultiSelect = False
        Me.dtgvTB.Name = "dtgvTB"
        Me.dtgvTB.ReadOnly = True
        Me.dtgvTB.RowHeadersWidth = 24
        Me.dtgvTB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgvTB.Size = New System.Drawing.Size(783, 339)
        Me.dtgvTB.StandardTab = True
        Me.dtgvTB.TabIndex = 2
        Me.dtgvTB.TabStop = False
        '
        'colTarifnaOznaka
        '
        Me.colTarifnaOznaka.DataPropertyName = "TarifnaOznaka"
        Me.colTarifnaOznaka.HeaderText = "Tarifna oznaka"
        Me.colTarifnaOznaka.Name = "colTarifnaOznaka"
        Me.colTarifnaOznaka.ReadOnly = True
        Me.colTarifnaOznaka.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colTarifnaOznaka.Width = 110
        '
        'colNaimenovanje
        '
        Me.colNaimenovanje.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNaimenovanje.DataPropertyName = "Naimenovanje"
        StilTekst.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colNaimenovanje.DefaultCellStyle = StilTekst
        Me.colNaimenovanje.HeaderText = "Naimenovanje"
        Me.colNaimenovanje.Name = "colNaimenovanje"
        Me.colNaimenovanje.ReadOnly = True
        Me.colNaimenovanje.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colJM
        '
        Me.colJM.DataPropertyName = "JM"
        StilCentar.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colJM.DefaultCellStyle = StilCentar
        Me.colJM.HeaderText = "JM"
        Me.colJM.Name = "colJM"
        Me.colJM.ReadOnly = True
        Me.colJM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colJM.Width = 40
        '
        'colStopa
        '
        Me.colStopa.DataPropertyName = "Stopa"
        StilBroj.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        StilBroj.Format = "#0.00"
        Me.colStopa.DefaultCellStyle = StilBroj
        Me.colStopa.HeaderText = "Carina %"
        Me.colStopa.Name = "colStopa"
        Me.colStopa.ReadOnly = True
        Me.colStopa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colStopa.Width = 65
        '
        'colPDV
        '
        Me.colPDV.DataPropertyName = "PDV"
        Me.colPDV.DefaultCellStyle = StilBroj
        Me.colPDV.HeaderText = "PDV %"
        Me.colPDV.Name = "colPDV"
        Me.colPDV.ReadOnly = True
        Me.colPDV.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colPDV.Width = 55
        '
        'colEUPovlastica
        '
        Me.colEUPovlastica.DataPropertyName = "EUPovlastica"
        Me.colEUPovlastica.DefaultCellStyle = StilCentar
        Me.colEUPovlastica.HeaderText = "EU povl."
        Me.colEUPovlastica.Name = "colEUPovlastica"
        Me.colEUPovlastica.ReadOnly = True
        Me.colEUPovlastica.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colEUPovlastica.Width = 65
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(3, 343)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(779, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 3
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line2"
        '
        'txtTarifniBroj
        '
        Me.txtTarifniBroj.AcceptsEnter = True
        Me.txtTarifniBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTarifniBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtTarifniBroj.Blokirano = False
        Me.txtTarifniBroj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTarifniBroj.BojaGreska = System.Drawing.Color.Red
        Me.txtTarifniBroj.BrojDecimala = 0
        Me.txtTarifniBroj.FocusColor = System.Drawing.Color.LightBlue
        Me.txtTarifniBroj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifniBroj.Greska = False
        Me.txtTarifniBroj.Location = New System.Drawing.Point(25, 346)
        Me.txtTarifniBroj.MaxLength = 14
        Me.txtTarifniBroj.Name = "txtTarifniBroj"
        Me.txtTarifniBroj.NumberOnly = False
        Me.txtTarifniBroj.SelectOnEnter = False
        Me.txtTarifniBroj.Size = New System.Drawing.Size(110, 22)
        Me.txtTarifniBroj.TabIndex = 0
        Me.txtTarifniBroj.TotalnoBlokirano = False
        Me.txtTarifniBroj.UseFocusColor = True
        '
        'txtNaimenovanje
        '
        Me.txtNaimenovanje.AcceptsEnter = True
        Me.txtNaimenovanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNaimenovanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaimenovanje.Blokirano = False
        Me.txtNaimenovanje.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaimenovanje.BojaGreska = System.Drawing.Color.Red
        Me.txtNaimenovanje.BrojDecimala = 0
        Me.txtNaimenovanje.FocusColor = System.Drawing.Color.LightBlue
        Me.txtNaimenovanje.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaimenovanje.Greska = False
        Me.txtNaimenovanje.Location = New System.Drawing.Point(135, 346)
        Me.txtNaimenovanje.Name = "txtNaimenovanje"
        Me.txtNaimenovanje.NumberOnly = False
        Me.txtNaimenovanje.SelectOnEnter = False
        Me.txtNaimenovanje.Size = New System.Drawing.Size(420, 22)
        Me.txtNaimenovanje.TabIndex = 1
        Me.txtNaimenovanje.TotalnoBlokirano = False
        Me.txtNaimenovanje.UseFocusColor = True
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 372)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(786, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 4
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line3"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 374)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(786, 23)
        Me.lblStatus.TabIndex = 5
        Me.lblStatus.Text = "(Enter) - Izbor    (Esc) - Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmCarinskaTarifa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(786, 397)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.txtNaimenovanje)
        Me.Controls.Add(Me.txtTarifniBroj)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.dtgvTB)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frmCarinskaTarifa"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CARINSKA TARIFA"
        CType(Me.dtgvTB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtgvTB As DataGridView
    Friend WithEvents colTarifnaOznaka As DataGridViewTextBoxColumn
    Friend WithEvents colNaimenovanje As DataGridViewTextBoxColumn
    Friend WithEvents colJM As DataGridViewTextBoxColumn
    Friend WithEvents colStopa As DataGridViewTextBoxColumn
    Friend WithEvents colPDV As DataGridViewTextBoxColumn
    Friend WithEvents colEUPovlastica As DataGridViewTextBoxColumn
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents txtTarifniBroj As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNaimenovanje As Logistic.Controls.TextBoxEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As Label
End Class
