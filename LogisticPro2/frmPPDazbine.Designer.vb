<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPPDazbine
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
    Friend WithEvents TTip As System.Windows.Forms.ToolTip
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line2 As Logistic.Controls.Line

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtTarifniBroj = New Logistic.Controls.TextBoxEx()
        Me.txtNaimenovanje = New Logistic.Controls.TextBoxEx()
        Me.Line1 = New Logistic.Controls.Line()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtgPPDazbine = New Logistic.Controls.DataGridEx()
        Me.Line2 = New Logistic.Controls.Line()
        CType(Me.dtgPPDazbine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTarifniBroj
        '
        Me.txtTarifniBroj.AcceptsEnter = False
        Me.txtTarifniBroj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTarifniBroj.BackColor = System.Drawing.SystemColors.Window
        Me.txtTarifniBroj.Blokirano = False
        Me.txtTarifniBroj.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtTarifniBroj.BojaGreska = System.Drawing.Color.Red
        Me.txtTarifniBroj.BrojDecimala = 0
        Me.txtTarifniBroj.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTarifniBroj.FocusColor = System.Drawing.Color.LightBlue
        Me.txtTarifniBroj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifniBroj.Greska = False
        Me.txtTarifniBroj.Location = New System.Drawing.Point(2, 460)
        Me.txtTarifniBroj.Name = "txtTarifniBroj"
        Me.txtTarifniBroj.NumberOnly = False
        Me.txtTarifniBroj.SelectOnEnter = False
        Me.txtTarifniBroj.Size = New System.Drawing.Size(128, 22)
        Me.txtTarifniBroj.TabIndex = 8
        Me.txtTarifniBroj.Text = ""
        Me.TTip.SetToolTip(Me.txtTarifniBroj, "Filtriraj podatke prema šifri.")
        Me.txtTarifniBroj.TotalnoBlokirano = False
        Me.txtTarifniBroj.UseFocusColor = True
        '
        'txtNaimenovanje
        '
        Me.txtNaimenovanje.AcceptsEnter = False
        Me.txtNaimenovanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNaimenovanje.BackColor = System.Drawing.SystemColors.Window
        Me.txtNaimenovanje.Blokirano = False
        Me.txtNaimenovanje.BojaBlokirano = System.Drawing.Color.Empty
        Me.txtNaimenovanje.BojaGreska = System.Drawing.Color.Red
        Me.txtNaimenovanje.BrojDecimala = 0
        Me.txtNaimenovanje.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNaimenovanje.FocusColor = System.Drawing.Color.LightBlue
        Me.txtNaimenovanje.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNaimenovanje.Greska = False
        Me.txtNaimenovanje.Location = New System.Drawing.Point(132, 460)
        Me.txtNaimenovanje.Name = "txtNaimenovanje"
        Me.txtNaimenovanje.NumberOnly = False
        Me.txtNaimenovanje.SelectOnEnter = False
        Me.txtNaimenovanje.Size = New System.Drawing.Size(442, 22)
        Me.txtNaimenovanje.TabIndex = 9
        Me.txtNaimenovanje.Text = ""
        Me.TTip.SetToolTip(Me.txtNaimenovanje, "Filtriraj podatke prema nazivu.")
        Me.txtNaimenovanje.TotalnoBlokirano = False
        Me.txtNaimenovanje.UseFocusColor = True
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
        'dtgPPDazbine
        '
        Me.dtgPPDazbine.AllowNavigation = False
        Me.dtgPPDazbine.AllowSorting = False
        Me.dtgPPDazbine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgPPDazbine.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.dtgPPDazbine.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dtgPPDazbine.CaptionBackColor = System.Drawing.Color.DarkBlue
        Me.dtgPPDazbine.CaptionVisible = False
        Me.dtgPPDazbine.DataMember = ""
        Me.dtgPPDazbine.FlatMode = True
        Me.dtgPPDazbine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPPDazbine.ForeColor = System.Drawing.Color.Black
        Me.dtgPPDazbine.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dtgPPDazbine.HeaderForeColor = System.Drawing.Color.Silver
        Me.dtgPPDazbine.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtgPPDazbine.LinkColor = System.Drawing.Color.White
        Me.dtgPPDazbine.Location = New System.Drawing.Point(2, 1)
        Me.dtgPPDazbine.Name = "dtgPPDazbine"
        Me.dtgPPDazbine.ParentRowsVisible = False
        Me.dtgPPDazbine.PreferredRowHeight = 20
        Me.dtgPPDazbine.ReadOnly = True
        Me.dtgPPDazbine.RowHeadersVisible = False
        Me.dtgPPDazbine.RowHeaderWidth = 0
        Me.dtgPPDazbine.Size = New System.Drawing.Size(770, 455)
        Me.dtgPPDazbine.TabIndex = 6
        Me.dtgPPDazbine.TabStop = False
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
        'frmPPDazbine
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(774, 508)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.txtTarifniBroj)
        Me.Controls.Add(Me.txtNaimenovanje)
        Me.Controls.Add(Me.dtgPPDazbine)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPPDazbine"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PP DAŽBINE"
        CType(Me.dtgPPDazbine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtTarifniBroj As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNaimenovanje As Logistic.Controls.TextBoxEx
    Friend WithEvents dtgPPDazbine As Logistic.Controls.DataGridEx
    Private Stil As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents KolonaTB As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaNaimenovanje As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaIznos As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaJM As Logistic.Controls.DataGridNoControlColumn

End Class
