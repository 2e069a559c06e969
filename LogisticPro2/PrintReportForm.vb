Partial Public Class PrintReport

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

    Private Sub PrintReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ReportViewer stays blank until RefreshReport; configure the report before Load.
        Me.DocReportViewer.RefreshReport()
    End Sub

End Class
