// Stand-in for the vendor control library (not its code): an item of a list.
namespace Infragistics.Documents.Reports.Report.List
{
	public interface IListItem
	{
		Text.IText AddText();
		IList AddList();
	}
}
