// Plain stand-in for Microsoft.Reporting.WinForms.ReportViewer (the report viewer control can't be had here):
// an empty control with the one member the program calls. It shows no report.
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public class ReportViewer : Control
    {
        /// <summary>Redraws the (empty) viewer.</summary>
        public void RefreshReport()
        {
            Invalidate();
        }
    }
}
