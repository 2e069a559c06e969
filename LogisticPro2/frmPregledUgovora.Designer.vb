<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPregledUgovora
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

    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtPIB = New Logistic.Controls.TextBoxEx
        Me.txtNaziv = New Logistic.Controls.TextBoxEx
        Me.txtGranicni = New Logistic.Controls.TextBoxEx
        Me.txtBroj = New Logistic.Controls.TextBoxEx
        Me.txtDBroj = New Logistic.Controls.TextBoxEx
        Me.txtOJ = New Logistic.Controls.TextBoxEx
        Me.txtSediste = New Logistic.Controls.TextBoxEx
        Me.Line1 = New Logistic.Controls.Line
        Me.Label1 = New System.Windows.Forms.Label
        Me.Line2 = New Logistic.Controls.Line
        Me.dtgUgovori = New Logistic.Controls.DataGridEx
        Me.txtTip = New Logistic.Controls.TextBoxEx
        CType(Me.dtgUgovori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPIB
        '
        Me.txtPIB.AcceptsEnter = True
        Me.txtPIB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPIB.BackColor = System.Drawing.SystemColors.Window
        Me.txtPIB.Blokirano = False
        Me.txtPIB.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtPIB.BojaGreska = System.Drawing.Color.Red
        Me.txtPIB.BrojDecimala = 0
        Me.txtPIB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPIB.FocusColor = System.Drawing.Color.LightBlue
        Me.txtPIB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPIB.Greska = False
        Me.txtPIB.Location = New System.Drawing.Point(257, 460)
        Me.txtPIB.Name = "txtPIB"
        Me.txtPIB.NumberOnly = False
        Me.txtPIB.SelectOnEnter = False
        Me.txtPIB.Size = New System.Drawing.Size(76, 22)
        Me.txtPIB.TabIndex = 6
        Me.txtPIB.Text = ""
        Me.TTip.SetToolTip(Me.txtPIB, "Filtriraj podatke prema šifri.")
        Me.txtPIB.TotalnoBlokirano = False
        Me.txtPIB.UseFocusColor = True
        '
        'txtNaziv
        '
        Me.txtNaziv.AcceptsEnter = True
        Me.txtNaziv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNaziv.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaziv.Blokirano = False
        Me.txtNaziv.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaziv.BojaGreska = System.Drawing.Color.Red
        Me.txtNaziv.BrojDecimala = 0
        Me.txtNaziv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNaziv.FocusColor = System.Drawing.Color.LightBlue
        Me.txtNaziv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaziv.Greska = False
        Me.txtNaziv.Location = New System.Drawing.Point(336, 460)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.NumberOnly = False
        Me.txtNaziv.SelectOnEnter = False
        Me.txtNaziv.Size = New System.Drawing.Size(193, 22)
        Me.txtNaziv.TabIndex = 7
        Me.txtNaziv.Text = ""
        Me.TTip.SetToolTip(Me.txtNaziv, "Filtriraj podatke prema nazivu.")
        Me.txtNaziv.TotalnoBlokirano = False
        Me.txtNaziv.UseFocusColor = True
        '
        'txtGranicni
        '
        Me.txtGranicni.AcceptsEnter = True
        Me.txtGranicni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtGranicni.BackColor = System.Drawing.SystemColors.Window
        Me.txtGranicni.Blokirano = False
        Me.txtGranicni.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtGranicni.BojaGreska = System.Drawing.Color.Red
        Me.txtGranicni.BrojDecimala = 0
        Me.txtGranicni.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGranicni.FocusColor = System.Drawing.Color.LightBlue
        Me.txtGranicni.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGranicni.Greska = False
        Me.txtGranicni.Location = New System.Drawing.Point(24, 460)
        Me.txtGranicni.Name = "txtGranicni"
        Me.txtGranicni.NumberOnly = False
        Me.txtGranicni.SelectOnEnter = False
        Me.txtGranicni.Size = New System.Drawing.Size(29, 22)
        Me.txtGranicni.TabIndex = 2
        Me.txtGranicni.Text = ""
        Me.TTip.SetToolTip(Me.txtGranicni, "Filtriraj podatke prema šifri.")
        Me.txtGranicni.TotalnoBlokirano = False
        Me.txtGranicni.UseFocusColor = True
        '
        'txtBroj
        '
        Me.txtBroj.AcceptsEnter = True
        Me.txtBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtBroj.Blokirano = False
        Me.txtBroj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtBroj.BojaGreska = System.Drawing.Color.Red
        Me.txtBroj.BrojDecimala = 0
        Me.txtBroj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBroj.FocusColor = System.Drawing.Color.LightBlue
        Me.txtBroj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBroj.Greska = False
        Me.txtBroj.Location = New System.Drawing.Point(56, 460)
        Me.txtBroj.Name = "txtBroj"
        Me.txtBroj.NumberOnly = False
        Me.txtBroj.SelectOnEnter = False
        Me.txtBroj.Size = New System.Drawing.Size(86, 22)
        Me.txtBroj.TabIndex = 3
        Me.txtBroj.Text = ""
        Me.TTip.SetToolTip(Me.txtBroj, "Filtriraj podatke prema šifri.")
        Me.txtBroj.TotalnoBlokirano = False
        Me.txtBroj.UseFocusColor = True
        '
        'txtDBroj
        '
        Me.txtDBroj.AcceptsEnter = True
        Me.txtDBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtDBroj.Blokirano = False
        Me.txtDBroj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtDBroj.BojaGreska = System.Drawing.Color.Red
        Me.txtDBroj.BrojDecimala = 0
        Me.txtDBroj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDBroj.FocusColor = System.Drawing.Color.LightBlue
        Me.txtDBroj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDBroj.Greska = False
        Me.txtDBroj.Location = New System.Drawing.Point(146, 460)
        Me.txtDBroj.Name = "txtDBroj"
        Me.txtDBroj.NumberOnly = False
        Me.txtDBroj.SelectOnEnter = False
        Me.txtDBroj.Size = New System.Drawing.Size(86, 22)
        Me.txtDBroj.TabIndex = 4
        Me.txtDBroj.Text = ""
        Me.TTip.SetToolTip(Me.txtDBroj, "Filtriraj podatke prema šifri.")
        Me.txtDBroj.TotalnoBlokirano = False
        Me.txtDBroj.UseFocusColor = True
        '
        'txtOJ
        '
        Me.txtOJ.AcceptsEnter = True
        Me.txtOJ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOJ.BackColor = System.Drawing.SystemColors.Window
        Me.txtOJ.Blokirano = False
        Me.txtOJ.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtOJ.BojaGreska = System.Drawing.Color.Red
        Me.txtOJ.BrojDecimala = 0
        Me.txtOJ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOJ.FocusColor = System.Drawing.Color.LightBlue
        Me.txtOJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOJ.Greska = False
        Me.txtOJ.Location = New System.Drawing.Point(631, 460)
        Me.txtOJ.Name = "txtOJ"
        Me.txtOJ.NumberOnly = False
        Me.txtOJ.SelectOnEnter = False
        Me.txtOJ.Size = New System.Drawing.Size(119, 22)
        Me.txtOJ.TabIndex = 9
        Me.txtOJ.Text = ""
        Me.TTip.SetToolTip(Me.txtOJ, "Filtriraj podatke prema nazivu.")
        Me.txtOJ.TotalnoBlokirano = False
        Me.txtOJ.UseFocusColor = True
        '
        'txtSediste
        '
        Me.txtSediste.AcceptsEnter = True
        Me.txtSediste.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSediste.BackColor = System.Drawing.SystemColors.Window
        Me.txtSediste.Blokirano = False
        Me.txtSediste.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtSediste.BojaGreska = System.Drawing.Color.Red
        Me.txtSediste.BrojDecimala = 0
        Me.txtSediste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSediste.FocusColor = System.Drawing.Color.LightBlue
        Me.txtSediste.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSediste.Greska = False
        Me.txtSediste.Location = New System.Drawing.Point(535, 460)
        Me.txtSediste.Name = "txtSediste"
        Me.txtSediste.NumberOnly = False
        Me.txtSediste.SelectOnEnter = False
        Me.txtSediste.Size = New System.Drawing.Size(119, 22)
        Me.txtSediste.TabIndex = 8
        Me.txtSediste.Text = ""
        Me.TTip.SetToolTip(Me.txtSediste, "Filtriraj podatke prema nazivu.")
        Me.txtSediste.TotalnoBlokirano = False
        Me.txtSediste.UseFocusColor = True
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.SlateGray
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(2, 456)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(770, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 10
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(0, 485)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(774, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "(Esc) - Izlaz"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 483)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(774, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 12
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'dtgUgovori
        '
        Me.dtgUgovori.AllowDrop = True
        Me.dtgUgovori.AllowNavigation = False
        Me.dtgUgovori.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgUgovori.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dtgUgovori.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgUgovori.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgUgovori.CaptionFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgUgovori.CaptionVisible = False
        Me.dtgUgovori.DataMember = ""
        Me.dtgUgovori.FlatMode = True
        Me.dtgUgovori.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgUgovori.ForeColor = System.Drawing.Color.Black
        Me.dtgUgovori.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.dtgUgovori.HeaderBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.dtgUgovori.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgUgovori.HeaderForeColor = System.Drawing.Color.MidnightBlue
        Me.dtgUgovori.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgUgovori.LinkColor = System.Drawing.Color.White
        Me.dtgUgovori.Location = New System.Drawing.Point(2, 3)
        Me.dtgUgovori.Name = "dtgUgovori"
        Me.dtgUgovori.ParentRowsVisible = False
        Me.dtgUgovori.PreferredRowHeight = 20
        Me.dtgUgovori.ReadOnly = True
        Me.dtgUgovori.RowHeadersVisible = False
        Me.dtgUgovori.RowHeaderWidth = 0
        Me.dtgUgovori.Size = New System.Drawing.Size(771, 453)
        Me.dtgUgovori.TabIndex = 14
        Me.dtgUgovori.TabStop = False
        '
        'txtTip
        '
        Me.txtTip.AcceptsEnter = True
        Me.txtTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTip.BackColor = System.Drawing.SystemColors.Window
        Me.txtTip.Blokirano = False
        Me.txtTip.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTip.BojaGreska = System.Drawing.Color.Red
        Me.txtTip.BrojDecimala = 0
        Me.txtTip.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTip.FocusColor = System.Drawing.Color.LightBlue
        Me.txtTip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTip.Greska = False
        Me.txtTip.Location = New System.Drawing.Point(4, 460)
        Me.txtTip.Name = "txtTip"
        Me.txtTip.NumberOnly = False
        Me.txtTip.SelectOnEnter = False
        Me.txtTip.Size = New System.Drawing.Size(20, 22)
        Me.txtTip.TabIndex = 1
        Me.txtTip.Text = ""
        Me.TTip.SetToolTip(Me.txtTip, "Filtriraj podatke prema šifri.")
        Me.txtTip.TotalnoBlokirano = False
        Me.txtTip.UseFocusColor = True
        '
        'frmPregledUgovora
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(774, 508)
        Me.Controls.Add(Me.dtgUgovori)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.txtPIB)
        Me.Controls.Add(Me.txtNaziv)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtGranicni)
        Me.Controls.Add(Me.txtBroj)
        Me.Controls.Add(Me.txtDBroj)
        Me.Controls.Add(Me.txtOJ)
        Me.Controls.Add(Me.txtSediste)
        Me.Controls.Add(Me.txtTip)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPregledUgovora"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "UGOVORI"
        CType(Me.dtgUgovori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtPIB As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNaziv As Logistic.Controls.TextBoxEx
    Friend WithEvents txtGranicni As Logistic.Controls.TextBoxEx
    Friend WithEvents txtBroj As Logistic.Controls.TextBoxEx
    Friend WithEvents txtDBroj As Logistic.Controls.TextBoxEx
    Friend WithEvents txtOJ As Logistic.Controls.TextBoxEx
    Friend WithEvents dtgUgovori As Logistic.Controls.DataGridEx
    Friend WithEvents txtSediste As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTip As Logistic.Controls.TextBoxEx
End Class
