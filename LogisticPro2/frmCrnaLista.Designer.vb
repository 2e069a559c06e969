<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrnaLista
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim StilNaslov As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim StilAlternativni As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dtgvCrnaLista = New System.Windows.Forms.DataGridView()
        Me.colPIB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNaziv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStatus = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cmdSnimi = New Logistic.Controls.ButtonEx()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        CType(Me.dtgvCrnaLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtgvCrnaLista
        '
        StilAlternativni.BackColor = System.Drawing.Color.AliceBlue
        Me.dtgvCrnaLista.AlternatingRowsDefaultCellStyle = StilAlternativni
        Me.dtgvCrnaLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgvCrnaLista.AutoGenerateColumns = False
        Me.dtgvCrnaLista.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgvCrnaLista.BorderStyle = System.Windows.Forms.BorderStyle.None
        StilNaslov.BackColor = System.Drawing.Color.LightSteelBlue
        StilNaslov.Font = New System.Drawing.Font("Tahoma", 9.0!)
        StilNaslov.ForeColor = System.Drawing.Color.MidnightBlue
        Me.dtgvCrnaLista.ColumnHeadersDefaultCellStyle = StilNaslov
        Me.dtgvCrnaLista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPIB, Me.colNaziv, Me.colStatus})
        Me.dtgvCrnaLista.EnableHeadersVisualStyles = False
        Me.dtgvCrnaLista.GridColor = System.Drawing.Color.Gainsboro
        Me.dtgvCrnaLista.Location = New System.Drawing.Point(2, 2)
        Me.dtgvCrnaLista.Name = "dtgvCrnaLista"
        Me.dtgvCrnaLista.RowHeadersWidth = 24
        Me.dtgvCrnaLista.Size = New System.Drawing.Size(580, 318)
        Me.dtgvCrnaLista.TabIndex = 0
        '
        'colPIB
        '
        Me.colPIB.DataPropertyName = "PIB"
        Me.colPIB.HeaderText = "PIB"
        Me.colPIB.MaxInputLength = 13
        Me.colPIB.Name = "colPIB"
        Me.colPIB.Width = 110
        '
        'colNaziv
        '
        Me.colNaziv.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNaziv.DataPropertyName = "Naziv"
        Me.colNaziv.HeaderText = "Naziv firme"
        Me.colNaziv.MaxInputLength = 200
        Me.colNaziv.Name = "colNaziv"
        '
        'colStatus
        '
        Me.colStatus.DataPropertyName = "Status"
        Me.colStatus.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colStatus.HeaderText = "Status (1 siva, 2 crna)"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Width = 150
        '
        'cmdSnimi
        '
        Me.cmdSnimi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSnimi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdSnimi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdSnimi.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdSnimi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdSnimi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdSnimi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSnimi.Curvature = 4
        Me.cmdSnimi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdSnimi.DropDownMenu = Nothing
        Me.cmdSnimi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdSnimi.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdSnimi.Icon = Nothing
        Me.cmdSnimi.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdSnimi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSnimi.Location = New System.Drawing.Point(423, 326)
        Me.cmdSnimi.Name = "cmdSnimi"
        Me.cmdSnimi.Size = New System.Drawing.Size(78, 24)
        Me.cmdSnimi.TabIndex = 1
        Me.cmdSnimi.Text = "Snimi"
        Me.cmdSnimi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdIzlaz
        '
        Me.cmdIzlaz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdIzlaz.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdIzlaz.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdIzlaz.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdIzlaz.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdIzlaz.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdIzlaz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdIzlaz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdIzlaz.Curvature = 4
        Me.cmdIzlaz.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdIzlaz.DropDownMenu = Nothing
        Me.cmdIzlaz.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdIzlaz.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdIzlaz.Icon = Nothing
        Me.cmdIzlaz.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdIzlaz.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdIzlaz.Location = New System.Drawing.Point(504, 326)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 24)
        Me.cmdIzlaz.TabIndex = 2
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 355)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(584, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 3
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line2"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 357)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(584, 23)
        Me.lblStatus.TabIndex = 4
        Me.lblStatus.Text = "(F9) Snimi    (Del) Briši red    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmCrnaLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 380)
        Me.Controls.Add(Me.dtgvCrnaLista)
        Me.Controls.Add(Me.cmdSnimi)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.lblStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frmCrnaLista"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CRNA LISTA"
        CType(Me.dtgvCrnaLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgvCrnaLista As System.Windows.Forms.DataGridView
    Friend WithEvents colPIB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNaziv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cmdSnimi As Logistic.Controls.ButtonEx
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
