// Stand-in for the vendor control library (not its code): the font settings of a cell format.
namespace Infragistics.Documents.Excel
{
	public interface IWorkbookFont
	{
		WorkbookColorInfo ColorInfo { get; }
	}
}
