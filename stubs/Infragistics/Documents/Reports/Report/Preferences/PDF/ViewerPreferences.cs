// Stand-in for the vendor control library (not its code): how a PDF viewer shows the document.
namespace Infragistics.Documents.Reports.Report.Preferences.PDF
{
	public class ViewerPreferences
	{
		public bool HideMenubar { get; set; }
		public bool HideToolbar { get; set; }
		public bool HideWindowUI { get; set; }
	}
}
