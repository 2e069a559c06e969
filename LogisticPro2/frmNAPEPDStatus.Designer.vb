<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNAPEPDStatus
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblNaslov = New System.Windows.Forms.Label
        Me.rchIzvestajNAP = New System.Windows.Forms.RichTextBox
        Me.pnlDugmad = New System.Windows.Forms.Panel
        Me.cmdZatvori = New System.Windows.Forms.Button
        Me.pnlDugmad.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNaslov
        '
        Me.lblNaslov.BackColor = System.Drawing.Color.FromArgb(130, 170, 225)
        Me.lblNaslov.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNaslov.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNaslov.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblNaslov.Location = New System.Drawing.Point(0, 0)
        Me.lblNaslov.Name = "lblNaslov"
        Me.lblNaslov.Size = New System.Drawing.Size(584, 32)
        Me.lblNaslov.TabIndex = 0
        Me.lblNaslov.Text = "RAZMENA PODATAKA SA CARINOM (NAP)"
        Me.lblNaslov.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rchIzvestajNAP
        '
        Me.rchIzvestajNAP.BackColor = System.Drawing.Color.White
        Me.rchIzvestajNAP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rchIzvestajNAP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rchIzvestajNAP.Location = New System.Drawing.Point(0, 32)
        Me.rchIzvestajNAP.Name = "rchIzvestajNAP"
        Me.rchIzvestajNAP.ReadOnly = True
        Me.rchIzvestajNAP.Size = New System.Drawing.Size(584, 290)
        Me.rchIzvestajNAP.TabIndex = 1
        Me.rchIzvestajNAP.Text = ""
        '
        'pnlDugmad
        '
        Me.pnlDugmad.Controls.Add(Me.cmdZatvori)
        Me.pnlDugmad.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDugmad.Location = New System.Drawing.Point(0, 322)
        Me.pnlDugmad.Name = "pnlDugmad"
        Me.pnlDugmad.Size = New System.Drawing.Size(584, 40)
        Me.pnlDugmad.TabIndex = 2
        '
        'cmdZatvori
        '
        Me.cmdZatvori.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdZatvori.Location = New System.Drawing.Point(492, 8)
        Me.cmdZatvori.Name = "cmdZatvori"
        Me.cmdZatvori.Size = New System.Drawing.Size(84, 24)
        Me.cmdZatvori.TabIndex = 0
        Me.cmdZatvori.Text = "Zatvori"
        '
        'frmNAPEPDStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 362)
        Me.Controls.Add(Me.rchIzvestajNAP)
        Me.Controls.Add(Me.pnlDugmad)
        Me.Controls.Add(Me.lblNaslov)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frmNAPEPDStatus"
        Me.ShowInTaskbar = False
        Me.Text = "NAP - razmena sa carinom"
        Me.pnlDugmad.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblNaslov As System.Windows.Forms.Label
    Friend WithEvents rchIzvestajNAP As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlDugmad As System.Windows.Forms.Panel
    Friend WithEvents cmdZatvori As System.Windows.Forms.Button
End Class
