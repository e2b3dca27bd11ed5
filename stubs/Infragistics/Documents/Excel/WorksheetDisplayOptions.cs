// Stand-in for the vendor control library (not its code): how a worksheet is shown.
namespace Infragistics.Documents.Excel
{
	public class WorksheetDisplayOptions
	{
		public WorksheetVisibility Visibility { get; set; }
	}
}
