// Stand-in for the vendor control library (not its code): whether a worksheet is shown.
namespace Infragistics.Documents.Excel
{
	public enum WorksheetVisibility
	{
		Visible,
		Hidden
	}
}
