<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PrintReport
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
    Friend WithEvents DocReportViewer As Microsoft.Reporting.WinForms.ReportViewer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DocReportViewer = New Microsoft.Reporting.WinForms.ReportViewer
        Me.SuspendLayout()
        '
        'DocReportViewer
        '
        Me.DocReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.DocReportViewer.Name = "DocReportViewer"
        Me.DocReportViewer.Size = New System.Drawing.Size(904, 501)
        Me.DocReportViewer.TabIndex = 0
        '
        'PrintReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 501)
        Me.Controls.Add(Me.DocReportViewer)
        Me.Name = "PrintReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ŠTAMPANJE"
        Me.ResumeLayout(False)

    End Sub

End Class
