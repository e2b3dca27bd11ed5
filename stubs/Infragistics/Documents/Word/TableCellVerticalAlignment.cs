// Stand-in for the vendor control library (not its code): where content sits down a Word table cell.
namespace Infragistics.Documents.Word
{
	public enum TableCellVerticalAlignment
	{
		Top,
		Center,
		Bottom
	}
}
