// Stand-in for the vendor control library (not its code): a dialog that shows the text of a diagnostics report.
using System.Windows.Forms;

namespace Infragistics.Diagnostics
{
	internal class ReportContentsDialog : Form
	{
		public ReportContentsDialog(string text)
		{
			TextBox txtReport = new TextBox();
			txtReport.Name = "txtReport";
			txtReport.Multiline = true;
			txtReport.ReadOnly = true;
			txtReport.ScrollBars = ScrollBars.Both;
			txtReport.Dock = DockStyle.Fill;
			txtReport.Text = text;
			this.Controls.Add(txtReport);
			this.Name = "ReportContentsDialog";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Size = new System.Drawing.Size(600, 450);
		}
	}
}
