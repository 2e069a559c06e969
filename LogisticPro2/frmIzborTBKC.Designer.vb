<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIzborTBKC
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
        Dim StilFont As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dtgvTB = New System.Windows.Forms.DataGridView()
        Me.Line3 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtNaimenovanje = New Logistic.Controls.TextBoxEx()
        Me.txtTarifniBroj = New Logistic.Controls.TextBoxEx()
        Me.Line2 = New Logistic.Controls.Line()
        CType(Me.dtgvTB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtgvTB
        '
        Me.dtgvTB.AllowUserToAddRows = False
        Me.dtgvTB.AllowUserToDeleteRows = False
        Me.dtgvTB.AllowUserToResizeRows = False
        StilFont.BackColor = System.Drawing.Color.AliceBlue
        StilFont.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        StilFont.ForeColor = System.Drawing.Color.Black
        StilFont.SelectionBackColor = System.Drawing.Color.Khaki
        StilFont.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvTB.AlternatingRowsDefaultCellStyle = StilFont
        Me.dtgvTB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvTB.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dtgvTB.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvTB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgvTB.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dtgvTB.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvTB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgvTB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MediumBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvTB.DefaultCellStyle = DataGridViewCellStyle2
        Me.dtgvTB.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dtgvTB.EnableHeadersVisualStyles = False
        Me.dtgvTB.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvTB.Location = New System.Drawing.Point(1, 2)
        Me.dtgvTB.Margin = New System.Windows.Forms.Padding(3, 3, 3, 11)
        Me.dtgvTB.Name = "dtgvTB"
        Me.dtgvTB.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dtgvTB.RowHeadersWidth = 30
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgvTB.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dtgvTB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgvTB.Size = New System.Drawing.Size(703, 259)
        Me.dtgvTB.TabIndex = 41
        Me.dtgvTB.VirtualMode = True
        '
        'Line3
        '
        Me.Line3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line3.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Line3.Horizontalna = True
        Me.Line3.Location = New System.Drawing.Point(0, 290)
        Me.Line3.Name = "Line3"
        Me.Line3.Sirina = 2
        Me.Line3.Size = New System.Drawing.Size(706, 2)
        Me.Line3.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line3.TabIndex = 43
        Me.Line3.TabStop = False
        Me.Line3.Text = "Line1"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 292)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(706, 23)
        Me.lblStatus.TabIndex = 42
        Me.lblStatus.Text = "(Enter) - Izbor    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNaimenovanje
        '
        Me.txtNaimenovanje.AcceptsEnter = True
        Me.txtNaimenovanje.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNaimenovanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaimenovanje.Blokirano = False
        Me.txtNaimenovanje.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaimenovanje.BojaGreska = System.Drawing.Color.Red
        Me.txtNaimenovanje.BrojDecimala = 0
        Me.txtNaimenovanje.FocusColor = System.Drawing.Color.LightBlue
        Me.txtNaimenovanje.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaimenovanje.Greska = False
        Me.txtNaimenovanje.Location = New System.Drawing.Point(118, 265)
        Me.txtNaimenovanje.Name = "txtNaimenovanje"
        Me.txtNaimenovanje.NumberOnly = False
        Me.txtNaimenovanje.SelectOnEnter = False
        Me.txtNaimenovanje.Size = New System.Drawing.Size(364, 22)
        Me.txtNaimenovanje.TabIndex = 1
        Me.txtNaimenovanje.TotalnoBlokirano = False
        Me.txtNaimenovanje.UseFocusColor = True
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
        Me.txtTarifniBroj.Location = New System.Drawing.Point(24, 265)
        Me.txtTarifniBroj.Name = "txtTarifniBroj"
        Me.txtTarifniBroj.NumberOnly = False
        Me.txtTarifniBroj.SelectOnEnter = False
        Me.txtTarifniBroj.Size = New System.Drawing.Size(94, 22)
        Me.txtTarifniBroj.TabIndex = 0
        Me.txtTarifniBroj.TotalnoBlokirano = False
        Me.txtTarifniBroj.UseFocusColor = True
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(3, 263)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(697, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 152
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'frmIzborTBKC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(706, 315)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.txtNaimenovanje)
        Me.Controls.Add(Me.txtTarifniBroj)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.dtgvTB)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIzborTBKC"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IZBOR TARIFNOG BROJA"
        CType(Me.dtgvTB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtgvTB As DataGridView
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents lblStatus As Label
    Friend WithEvents txtNaimenovanje As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTarifniBroj As Logistic.Controls.TextBoxEx
    Friend WithEvents Line2 As Logistic.Controls.Line
End Class
