// Stand-in for the vendor control library (not its code): how a Word table cell merges with the cells above and below (Restart starts a merged run, Continue joins the one above).
namespace Infragistics.Documents.Word
{
	public enum TableCellVerticalMerge
	{
		None,
		Restart,
		Continue
	}
}
