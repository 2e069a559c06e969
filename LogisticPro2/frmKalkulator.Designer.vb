<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKalkulator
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
        Me.txtTraka = New System.Windows.Forms.TextBox()
        Me.txtDisplej = New System.Windows.Forms.TextBox()
        Me.cmd7 = New Logistic.Controls.ButtonEx()
        Me.cmd8 = New Logistic.Controls.ButtonEx()
        Me.cmd9 = New Logistic.Controls.ButtonEx()
        Me.cmdPodeljeno = New Logistic.Controls.ButtonEx()
        Me.cmd4 = New Logistic.Controls.ButtonEx()
        Me.cmd5 = New Logistic.Controls.ButtonEx()
        Me.cmd6 = New Logistic.Controls.ButtonEx()
        Me.cmdPuta = New Logistic.Controls.ButtonEx()
        Me.cmd1 = New Logistic.Controls.ButtonEx()
        Me.cmd2 = New Logistic.Controls.ButtonEx()
        Me.cmd3 = New Logistic.Controls.ButtonEx()
        Me.cmdMinus = New Logistic.Controls.ButtonEx()
        Me.cmd0 = New Logistic.Controls.ButtonEx()
        Me.cmdZarez = New Logistic.Controls.ButtonEx()
        Me.cmdJednako = New Logistic.Controls.ButtonEx()
        Me.cmdPlus = New Logistic.Controls.ButtonEx()
        Me.cmdPonisti = New Logistic.Controls.ButtonEx()
        Me.cmdBrisiTraku = New Logistic.Controls.ButtonEx()
        Me.cmdPrebaci = New Logistic.Controls.ButtonEx()
        Me.Line2 = New Logistic.Controls.Line()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtTraka
        '
        Me.txtTraka.BackColor = System.Drawing.Color.White
        Me.txtTraka.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.txtTraka.Location = New System.Drawing.Point(4, 4)
        Me.txtTraka.Multiline = True
        Me.txtTraka.Name = "txtTraka"
        Me.txtTraka.ReadOnly = True
        Me.txtTraka.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTraka.Size = New System.Drawing.Size(220, 104)
        Me.txtTraka.TabIndex = 1
        Me.txtTraka.TabStop = False
        Me.txtTraka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDisplej
        '
        Me.txtDisplej.BackColor = System.Drawing.Color.White
        Me.txtDisplej.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtDisplej.ForeColor = System.Drawing.Color.DarkBlue
        Me.txtDisplej.Location = New System.Drawing.Point(4, 112)
        Me.txtDisplej.Name = "txtDisplej"
        Me.txtDisplej.ReadOnly = True
        Me.txtDisplej.Size = New System.Drawing.Size(220, 30)
        Me.txtDisplej.TabIndex = 0
        Me.txtDisplej.Text = "0"
        Me.txtDisplej.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmd7
        '
        Me.cmd7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd7.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd7.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd7.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd7.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd7.Curvature = 4
        Me.cmd7.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd7.DropDownMenu = Nothing
        Me.cmd7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd7.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd7.Icon = Nothing
        Me.cmd7.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd7.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd7.Location = New System.Drawing.Point(4, 150)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Tag = "7"
        Me.cmd7.TabStop = False
        Me.cmd7.Size = New System.Drawing.Size(52, 30)
        Me.cmd7.TabIndex = 2
        Me.cmd7.Text = "7"
        Me.cmd7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd8
        '
        Me.cmd8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd8.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd8.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd8.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd8.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd8.Curvature = 4
        Me.cmd8.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd8.DropDownMenu = Nothing
        Me.cmd8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd8.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd8.Icon = Nothing
        Me.cmd8.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd8.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd8.Location = New System.Drawing.Point(60, 150)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Tag = "8"
        Me.cmd8.TabStop = False
        Me.cmd8.Size = New System.Drawing.Size(52, 30)
        Me.cmd8.TabIndex = 3
        Me.cmd8.Text = "8"
        Me.cmd8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd9
        '
        Me.cmd9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd9.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd9.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd9.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd9.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd9.Curvature = 4
        Me.cmd9.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd9.DropDownMenu = Nothing
        Me.cmd9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd9.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd9.Icon = Nothing
        Me.cmd9.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd9.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd9.Location = New System.Drawing.Point(116, 150)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Tag = "9"
        Me.cmd9.TabStop = False
        Me.cmd9.Size = New System.Drawing.Size(52, 30)
        Me.cmd9.TabIndex = 4
        Me.cmd9.Text = "9"
        Me.cmd9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPodeljeno
        '
        Me.cmdPodeljeno.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPodeljeno.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPodeljeno.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPodeljeno.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPodeljeno.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPodeljeno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPodeljeno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPodeljeno.Curvature = 4
        Me.cmdPodeljeno.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPodeljeno.DropDownMenu = Nothing
        Me.cmdPodeljeno.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPodeljeno.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdPodeljeno.Icon = Nothing
        Me.cmdPodeljeno.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdPodeljeno.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPodeljeno.Location = New System.Drawing.Point(172, 150)
        Me.cmdPodeljeno.Name = "cmdPodeljeno"
        Me.cmdPodeljeno.Tag = "/"
        Me.cmdPodeljeno.TabStop = False
        Me.cmdPodeljeno.Size = New System.Drawing.Size(52, 30)
        Me.cmdPodeljeno.TabIndex = 5
        Me.cmdPodeljeno.Text = "/"
        Me.cmdPodeljeno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd4
        '
        Me.cmd4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd4.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd4.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd4.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd4.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd4.Curvature = 4
        Me.cmd4.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd4.DropDownMenu = Nothing
        Me.cmd4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd4.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd4.Icon = Nothing
        Me.cmd4.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd4.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd4.Location = New System.Drawing.Point(4, 184)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Tag = "4"
        Me.cmd4.TabStop = False
        Me.cmd4.Size = New System.Drawing.Size(52, 30)
        Me.cmd4.TabIndex = 6
        Me.cmd4.Text = "4"
        Me.cmd4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd5
        '
        Me.cmd5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd5.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd5.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd5.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd5.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd5.Curvature = 4
        Me.cmd5.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd5.DropDownMenu = Nothing
        Me.cmd5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd5.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd5.Icon = Nothing
        Me.cmd5.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd5.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd5.Location = New System.Drawing.Point(60, 184)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Tag = "5"
        Me.cmd5.TabStop = False
        Me.cmd5.Size = New System.Drawing.Size(52, 30)
        Me.cmd5.TabIndex = 7
        Me.cmd5.Text = "5"
        Me.cmd5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd6
        '
        Me.cmd6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd6.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd6.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd6.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd6.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd6.Curvature = 4
        Me.cmd6.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd6.DropDownMenu = Nothing
        Me.cmd6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd6.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd6.Icon = Nothing
        Me.cmd6.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd6.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd6.Location = New System.Drawing.Point(116, 184)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Tag = "6"
        Me.cmd6.TabStop = False
        Me.cmd6.Size = New System.Drawing.Size(52, 30)
        Me.cmd6.TabIndex = 8
        Me.cmd6.Text = "6"
        Me.cmd6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPuta
        '
        Me.cmdPuta.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPuta.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPuta.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPuta.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPuta.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPuta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPuta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPuta.Curvature = 4
        Me.cmdPuta.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPuta.DropDownMenu = Nothing
        Me.cmdPuta.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPuta.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdPuta.Icon = Nothing
        Me.cmdPuta.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdPuta.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPuta.Location = New System.Drawing.Point(172, 184)
        Me.cmdPuta.Name = "cmdPuta"
        Me.cmdPuta.Tag = "*"
        Me.cmdPuta.TabStop = False
        Me.cmdPuta.Size = New System.Drawing.Size(52, 30)
        Me.cmdPuta.TabIndex = 9
        Me.cmdPuta.Text = "*"
        Me.cmdPuta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd1
        '
        Me.cmd1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd1.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd1.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd1.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd1.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd1.Curvature = 4
        Me.cmd1.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd1.DropDownMenu = Nothing
        Me.cmd1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd1.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd1.Icon = Nothing
        Me.cmd1.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd1.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd1.Location = New System.Drawing.Point(4, 218)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Tag = "1"
        Me.cmd1.TabStop = False
        Me.cmd1.Size = New System.Drawing.Size(52, 30)
        Me.cmd1.TabIndex = 10
        Me.cmd1.Text = "1"
        Me.cmd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd2
        '
        Me.cmd2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd2.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd2.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd2.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd2.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd2.Curvature = 4
        Me.cmd2.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd2.DropDownMenu = Nothing
        Me.cmd2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd2.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd2.Icon = Nothing
        Me.cmd2.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd2.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd2.Location = New System.Drawing.Point(60, 218)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Tag = "2"
        Me.cmd2.TabStop = False
        Me.cmd2.Size = New System.Drawing.Size(52, 30)
        Me.cmd2.TabIndex = 11
        Me.cmd2.Text = "2"
        Me.cmd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd3
        '
        Me.cmd3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd3.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd3.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd3.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd3.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd3.Curvature = 4
        Me.cmd3.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd3.DropDownMenu = Nothing
        Me.cmd3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd3.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd3.Icon = Nothing
        Me.cmd3.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd3.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd3.Location = New System.Drawing.Point(116, 218)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Tag = "3"
        Me.cmd3.TabStop = False
        Me.cmd3.Size = New System.Drawing.Size(52, 30)
        Me.cmd3.TabIndex = 12
        Me.cmd3.Text = "3"
        Me.cmd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdMinus
        '
        Me.cmdMinus.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdMinus.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdMinus.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdMinus.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdMinus.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdMinus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdMinus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMinus.Curvature = 4
        Me.cmdMinus.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdMinus.DropDownMenu = Nothing
        Me.cmdMinus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdMinus.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdMinus.Icon = Nothing
        Me.cmdMinus.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdMinus.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdMinus.Location = New System.Drawing.Point(172, 218)
        Me.cmdMinus.Name = "cmdMinus"
        Me.cmdMinus.Tag = "-"
        Me.cmdMinus.TabStop = False
        Me.cmdMinus.Size = New System.Drawing.Size(52, 30)
        Me.cmdMinus.TabIndex = 13
        Me.cmdMinus.Text = "-"
        Me.cmdMinus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmd0
        '
        Me.cmd0.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmd0.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmd0.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmd0.BorderColor = System.Drawing.Color.SlateGray
        Me.cmd0.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmd0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmd0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmd0.Curvature = 4
        Me.cmd0.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmd0.DropDownMenu = Nothing
        Me.cmd0.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmd0.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmd0.Icon = Nothing
        Me.cmd0.IconSize = New System.Drawing.Size(32, 32)
        Me.cmd0.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmd0.Location = New System.Drawing.Point(4, 252)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Tag = "0"
        Me.cmd0.TabStop = False
        Me.cmd0.Size = New System.Drawing.Size(52, 30)
        Me.cmd0.TabIndex = 14
        Me.cmd0.Text = "0"
        Me.cmd0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdZarez
        '
        Me.cmdZarez.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdZarez.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdZarez.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdZarez.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdZarez.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdZarez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdZarez.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdZarez.Curvature = 4
        Me.cmdZarez.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdZarez.DropDownMenu = Nothing
        Me.cmdZarez.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdZarez.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdZarez.Icon = Nothing
        Me.cmdZarez.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdZarez.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdZarez.Location = New System.Drawing.Point(60, 252)
        Me.cmdZarez.Name = "cmdZarez"
        Me.cmdZarez.Tag = ","
        Me.cmdZarez.TabStop = False
        Me.cmdZarez.Size = New System.Drawing.Size(52, 30)
        Me.cmdZarez.TabIndex = 15
        Me.cmdZarez.Text = ","
        Me.cmdZarez.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdJednako
        '
        Me.cmdJednako.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdJednako.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdJednako.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdJednako.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdJednako.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdJednako.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdJednako.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdJednako.Curvature = 4
        Me.cmdJednako.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdJednako.DropDownMenu = Nothing
        Me.cmdJednako.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdJednako.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdJednako.Icon = Nothing
        Me.cmdJednako.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdJednako.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdJednako.Location = New System.Drawing.Point(116, 252)
        Me.cmdJednako.Name = "cmdJednako"
        Me.cmdJednako.Tag = "="
        Me.cmdJednako.TabStop = False
        Me.cmdJednako.Size = New System.Drawing.Size(52, 30)
        Me.cmdJednako.TabIndex = 16
        Me.cmdJednako.Text = "="
        Me.cmdJednako.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPlus
        '
        Me.cmdPlus.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPlus.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPlus.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPlus.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPlus.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPlus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPlus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPlus.Curvature = 4
        Me.cmdPlus.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPlus.DropDownMenu = Nothing
        Me.cmdPlus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPlus.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdPlus.Icon = Nothing
        Me.cmdPlus.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdPlus.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPlus.Location = New System.Drawing.Point(172, 252)
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.Tag = "+"
        Me.cmdPlus.TabStop = False
        Me.cmdPlus.Size = New System.Drawing.Size(52, 30)
        Me.cmdPlus.TabIndex = 17
        Me.cmdPlus.Text = "+"
        Me.cmdPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPonisti
        '
        Me.cmdPonisti.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPonisti.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPonisti.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPonisti.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPonisti.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPonisti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPonisti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPonisti.Curvature = 4
        Me.cmdPonisti.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPonisti.DropDownMenu = Nothing
        Me.cmdPonisti.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPonisti.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdPonisti.Icon = Nothing
        Me.cmdPonisti.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdPonisti.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPonisti.Location = New System.Drawing.Point(4, 286)
        Me.cmdPonisti.Name = "cmdPonisti"
        Me.cmdPonisti.TabStop = False
        Me.cmdPonisti.Size = New System.Drawing.Size(52, 30)
        Me.cmdPonisti.TabIndex = 18
        Me.cmdPonisti.Text = "C"
        Me.cmdPonisti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdBrisiTraku
        '
        Me.cmdBrisiTraku.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisiTraku.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdBrisiTraku.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdBrisiTraku.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdBrisiTraku.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdBrisiTraku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdBrisiTraku.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBrisiTraku.Curvature = 4
        Me.cmdBrisiTraku.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdBrisiTraku.DropDownMenu = Nothing
        Me.cmdBrisiTraku.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBrisiTraku.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdBrisiTraku.Icon = Nothing
        Me.cmdBrisiTraku.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdBrisiTraku.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdBrisiTraku.Location = New System.Drawing.Point(60, 286)
        Me.cmdBrisiTraku.Name = "cmdBrisiTraku"
        Me.cmdBrisiTraku.TabStop = False
        Me.cmdBrisiTraku.Size = New System.Drawing.Size(52, 30)
        Me.cmdBrisiTraku.TabIndex = 19
        Me.cmdBrisiTraku.Text = "CT"
        Me.cmdBrisiTraku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPrebaci
        '
        Me.cmdPrebaci.BackColor = System.Drawing.Color.LightSteelBlue
        Me.cmdPrebaci.BackColorButtonDown = System.Drawing.Color.LightSteelBlue
        Me.cmdPrebaci.BackColorOvr = System.Drawing.Color.SteelBlue
        Me.cmdPrebaci.BorderColor = System.Drawing.Color.SlateGray
        Me.cmdPrebaci.BorderColorOvr = System.Drawing.Color.LightSlateGray
        Me.cmdPrebaci.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmdPrebaci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdPrebaci.Curvature = 4
        Me.cmdPrebaci.DefaulSize = New System.Drawing.Size(0, 0)
        Me.cmdPrebaci.DropDownMenu = Nothing
        Me.cmdPrebaci.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPrebaci.ForeColorOvr = System.Drawing.Color.WhiteSmoke
        Me.cmdPrebaci.Icon = Nothing
        Me.cmdPrebaci.IconSize = New System.Drawing.Size(32, 32)
        Me.cmdPrebaci.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPrebaci.Location = New System.Drawing.Point(116, 286)
        Me.cmdPrebaci.Name = "cmdPrebaci"
        Me.cmdPrebaci.TabStop = False
        Me.cmdPrebaci.Size = New System.Drawing.Size(108, 30)
        Me.cmdPrebaci.TabIndex = 20
        Me.cmdPrebaci.Text = "Prebaci"
        Me.cmdPrebaci.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line2
        '
        Me.Line2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Line2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Line2.Horizontalna = True
        Me.Line2.Location = New System.Drawing.Point(0, 330)
        Me.Line2.Name = "Line2"
        Me.Line2.Sirina = 2
        Me.Line2.Size = New System.Drawing.Size(228, 2)
        Me.Line2.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Line2.TabIndex = 30
        Me.Line2.TabStop = False
        Me.Line2.Text = "Line2"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblStatus.Location = New System.Drawing.Point(0, 332)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(228, 23)
        Me.lblStatus.TabIndex = 31
        Me.lblStatus.Text = "(Enter) =    (Esc) Izlaz"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmKalkulator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(228, 355)
        Me.Controls.Add(Me.txtTraka)
        Me.Controls.Add(Me.txtDisplej)
        Me.Controls.Add(Me.cmd7)
        Me.Controls.Add(Me.cmd8)
        Me.Controls.Add(Me.cmd9)
        Me.Controls.Add(Me.cmdPodeljeno)
        Me.Controls.Add(Me.cmd4)
        Me.Controls.Add(Me.cmd5)
        Me.Controls.Add(Me.cmd6)
        Me.Controls.Add(Me.cmdPuta)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.cmd2)
        Me.Controls.Add(Me.cmd3)
        Me.Controls.Add(Me.cmdMinus)
        Me.Controls.Add(Me.cmd0)
        Me.Controls.Add(Me.cmdZarez)
        Me.Controls.Add(Me.cmdJednako)
        Me.Controls.Add(Me.cmdPlus)
        Me.Controls.Add(Me.cmdPonisti)
        Me.Controls.Add(Me.cmdBrisiTraku)
        Me.Controls.Add(Me.cmdPrebaci)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.lblStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKalkulator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KALKULATOR"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTraka As System.Windows.Forms.TextBox
    Friend WithEvents txtDisplej As System.Windows.Forms.TextBox
    Friend WithEvents cmd7 As Logistic.Controls.ButtonEx
    Friend WithEvents cmd8 As Logistic.Controls.ButtonEx
    Friend WithEvents cmd9 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPodeljeno As Logistic.Controls.ButtonEx
    Friend WithEvents cmd4 As Logistic.Controls.ButtonEx
    Friend WithEvents cmd5 As Logistic.Controls.ButtonEx
    Friend WithEvents cmd6 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPuta As Logistic.Controls.ButtonEx
    Friend WithEvents cmd1 As Logistic.Controls.ButtonEx
    Friend WithEvents cmd2 As Logistic.Controls.ButtonEx
    Friend WithEvents cmd3 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdMinus As Logistic.Controls.ButtonEx
    Friend WithEvents cmd0 As Logistic.Controls.ButtonEx
    Friend WithEvents cmdZarez As Logistic.Controls.ButtonEx
    Friend WithEvents cmdJednako As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPlus As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPonisti As Logistic.Controls.ButtonEx
    Friend WithEvents cmdBrisiTraku As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrebaci As Logistic.Controls.ButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
