<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNAPEULA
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
        Me.txtEULA = New System.Windows.Forms.TextBox()
        Me.Line2 = New Logistic.Controls.Line()
        Me.cmdOk = New Logistic.Controls.ButtonEx()
        Me.chkEULA = New System.Windows.Forms.CheckBox()
        Me.cmdOtkazi = New Logistic.Controls.ButtonEx()
        Me.SuspendLayout()
        '
        'txtEULA
        '
        Me.txtEULA.BackColor = System.Drawing.Color.White
        Me.txtEULA.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtEULA.Location = New System.Drawing.Point(3, 2)
        Me.txtEULA.Multiline = True
        Me.txtEULA.Name = "txtEULA"
        Me.txtEULA.ReadOnly = True
        Me.txtEULA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEULA.Size = New System.Drawing.Size(642, 248)
        Me.txtEULA.TabIndex = 0
        Me.txtEULA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.SlateGray
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(3, 280)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 1
        Me.Line2.Size = New System.Drawing.Size(642, 1)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 34
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line1"
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOk.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOk.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOk.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOk.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOk.Curvature = 4
        Me.cmdOk.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOk.DropDownMenu = Nothing
        Me.cmdOk.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOk.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdOk.Icon = Nothing
        Me.cmdOk.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOk.Location = New System.Drawing.Point(483, 286)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(78, 26)
        Me.cmdOk.TabIndex = 35
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkEULA
        '
        Me.chkEULA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.chkEULA.ForeColor = System.Drawing.Color.Red
        Me.chkEULA.Location = New System.Drawing.Point(12, 256)
        Me.chkEULA.Name = "chkEULA"
        Me.chkEULA.Size = New System.Drawing.Size(633, 24)
        Me.chkEULA.TabIndex = 174
        Me.chkEULA.Text = "Prihvatam opšte uslove uslove za e-poslovanje sa Upravom Carina"
        '
        'cmdOtkazi
        '
        Me.cmdOtkazi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdOtkazi.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdOtkazi.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdOtkazi.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdOtkazi.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdOtkazi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdOtkazi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOtkazi.Curvature = 4
        Me.cmdOtkazi.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdOtkazi.DropDownMenu = Nothing
        Me.cmdOtkazi.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdOtkazi.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdOtkazi.Icon = Nothing
        Me.cmdOtkazi.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdOtkazi.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOtkazi.Location = New System.Drawing.Point(567, 287)
        Me.cmdOtkazi.Name = "cmdOtkazi"
        Me.cmdOtkazi.Size = New System.Drawing.Size(78, 26)
        Me.cmdOtkazi.TabIndex = 35
        Me.cmdOtkazi.Text = "Otkaži"
        Me.cmdOtkazi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmNAPEULA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(648, 317)
        Me.Controls.Add(Me.chkEULA)
        Me.Controls.Add(Me.cmdOtkazi)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.txtEULA)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNAPEULA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EULA"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtEULA As System.Windows.Forms.TextBox
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents cmdOk As Logistic.Controls.ButtonEx
    Friend WithEvents chkEULA As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOtkazi As Logistic.Controls.ButtonEx
End Class
