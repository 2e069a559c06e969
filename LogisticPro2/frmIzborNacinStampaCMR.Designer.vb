<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIzborNacinStampaCMR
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

    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdIzlaz As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOK As Logistic.Controls.ButtonEx
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbtnLaser As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnMatricni As System.Windows.Forms.RadioButton
    Friend WithEvents TTip As System.Windows.Forms.ToolTip

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIzborNacinStampaCMR))
        Me.Line2 = New Logistic.Controls.Line()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdIzlaz = New Logistic.Controls.ButtonEx()
        Me.cmdOK = New Logistic.Controls.ButtonEx()
        Me.Line1 = New Logistic.Controls.Line()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.rbtnLaser = New System.Windows.Forms.RadioButton()
        Me.rbtnMatricni = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 159)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(316, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 159
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(0, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(316, 23)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "(Enter) Ok     (Esc) Izlaz"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(66, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 44)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "Izaberite način štampe CMR"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.cmdIzlaz.Location = New System.Drawing.Point(236, 131)
        Me.cmdIzlaz.Name = "cmdIzlaz"
        Me.cmdIzlaz.Size = New System.Drawing.Size(78, 24)
        Me.cmdIzlaz.TabIndex = 5
        Me.cmdIzlaz.Text = "Izlaz"
        Me.cmdIzlaz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TTip.SetToolTip(Me.cmdIzlaz, "Odustani od štampanja.")
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOK.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOK.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOK.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOK.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOK.Curvature = 4
        Me.cmdOK.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOK.DropDownMenu = Nothing
        Me.cmdOK.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOK.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdOK.Icon = Nothing
        Me.cmdOK.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdOK.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Location = New System.Drawing.Point(154, 131)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 24)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "Ok"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TTip.SetToolTip(Me.cmdOK, "Potvrdi izbor.")
        '
        'Line1
        '
        Me.Line1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line1.Horizontalna = True
        Me.Line1.Location = New System.Drawing.Point(0, 126)
        Me.Line1.Name = "Line1"
        Me.Line1.Sirina = 1
        Me.Line1.Size = New System.Drawing.Size(316, 1)
        Me.Line1.Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Line1.TabIndex = 165
        Me.Line1.TabStop = False
        Me.Line1.Text = "Line1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox1.TabIndex = 166
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(316, 60)
        Me.Panel1.TabIndex = 167
        '
        'rbtnLaser
        '
        Me.rbtnLaser.AutoSize = True
        Me.rbtnLaser.Location = New System.Drawing.Point(6, 66)
        Me.rbtnLaser.Name = "rbtnLaser"
        Me.rbtnLaser.Size = New System.Drawing.Size(124, 19)
        Me.rbtnLaser.TabIndex = 168
        Me.rbtnLaser.TabStop = True
        Me.rbtnLaser.Text = "Laserski štampač"
        Me.rbtnLaser.UseVisualStyleBackColor = True
        '
        'rbtnMatricni
        '
        Me.rbtnMatricni.AutoSize = True
        Me.rbtnMatricni.Location = New System.Drawing.Point(6, 91)
        Me.rbtnMatricni.Name = "rbtnMatricni"
        Me.rbtnMatricni.Size = New System.Drawing.Size(118, 19)
        Me.rbtnMatricni.TabIndex = 169
        Me.rbtnMatricni.TabStop = True
        Me.rbtnMatricni.Text = "Matrični štampač"
        Me.rbtnMatricni.UseVisualStyleBackColor = True
        '
        'frmIzborNacinStampaCMR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(316, 184)
        Me.Controls.Add(Me.rbtnMatricni)
        Me.Controls.Add(Me.rbtnLaser)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.cmdIzlaz)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label4)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIzborNacinStampaCMR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ŠTAMPANJE"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
