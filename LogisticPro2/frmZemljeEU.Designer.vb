<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZemljeEU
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
    Friend WithEvents txtSifra As Logistic.Controls.TextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents dtgSifarnik As Logistic.Controls.DataGridEx
    Friend WithEvents txtNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents TTip As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.dtgSifarnik = New Logistic.Controls.DataGridEx
        Me.txtSifra = New Logistic.Controls.TextBoxEx
        Me.txtNaziv = New Logistic.Controls.TextBoxEx
        Me.Label1 = New System.Windows.Forms.Label
        Me.Line1 = New Logistic.Controls.Line
        Me.Line2 = New Logistic.Controls.Line
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dtgSifarnik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtgSifarnik
        '
        Me.dtgSifarnik.AllowNavigation = False
        Me.dtgSifarnik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dtgSifarnik.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgSifarnik.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgSifarnik.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgSifarnik.CaptionVisible = False
        Me.dtgSifarnik.DataMember = ""
        Me.dtgSifarnik.FlatMode = True
        Me.dtgSifarnik.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgSifarnik.ForeColor = System.Drawing.Color.Black
        Me.dtgSifarnik.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgSifarnik.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgSifarnik.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgSifarnik.LinkColor = System.Drawing.Color.White
        Me.dtgSifarnik.Location = New System.Drawing.Point(2, 2)
        Me.dtgSifarnik.Name = "dtgSifarnik"
        Me.dtgSifarnik.ParentRowsVisible = False
        Me.dtgSifarnik.PreferredRowHeight = 22
        Me.dtgSifarnik.ReadOnly = True
        Me.dtgSifarnik.RowHeadersVisible = False
        Me.dtgSifarnik.RowHeaderWidth = 0
        Me.dtgSifarnik.Size = New System.Drawing.Size(528, 292)
        Me.dtgSifarnik.TabIndex = 1
        Me.dtgSifarnik.TabStop = False
        '
        'txtSifra
        '
        Me.txtSifra.AcceptsEnter = False
        Me.txtSifra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSifra.BackColor = System.Drawing.SystemColors.Window
        Me.txtSifra.Blokirano = False
        Me.txtSifra.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSifra.BojaGreska = System.Drawing.Color.Red
        Me.txtSifra.BrojDecimala = 0
        Me.txtSifra.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSifra.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtSifra.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSifra.Greska = False
        Me.txtSifra.Location = New System.Drawing.Point(2, 298)
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.NumberOnly = False
        Me.txtSifra.SelectOnEnter = False
        Me.txtSifra.Size = New System.Drawing.Size(74, 22)
        Me.txtSifra.TabIndex = 2
        Me.txtSifra.Text = ""
        Me.TTip.SetToolTip(Me.txtSifra, "Filtriraj podatke prema šifri.")
        Me.txtSifra.TotalnoBlokirano = False
        Me.txtSifra.UseFocusColor = True
        '
        'txtNaziv
        '
        Me.txtNaziv.AcceptsEnter = False
        Me.txtNaziv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaziv.Blokirano = False
        Me.txtNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtNaziv.BrojDecimala = 0
        Me.txtNaziv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNaziv.FocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.txtNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaziv.Greska = False
        Me.txtNaziv.Location = New System.Drawing.Point(76, 298)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.NumberOnly = False
        Me.txtNaziv.SelectOnEnter = False
        Me.txtNaziv.Size = New System.Drawing.Size(442, 22)
        Me.txtNaziv.TabIndex = 2
        Me.txtNaziv.Text = ""
        Me.TTip.SetToolTip(Me.txtNaziv, "Filtriraj podatke prema nazivu.")
        Me.txtNaziv.TotalnoBlokirano = False
        Me.txtNaziv.UseFocusColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(0, 325)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(532, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "(Enter) - Prebaci    (Esc) - Izlaz"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.SlateGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 294)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(528, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 4
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 323)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(532, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 5
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'frmZemljeEU
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(532, 348)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSifra)
        Me.Controls.Add(Me.dtgSifarnik)
        Me.Controls.Add(Me.txtNaziv)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZemljeEU"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ŠIFARNIK"
        CType(Me.dtgSifarnik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
