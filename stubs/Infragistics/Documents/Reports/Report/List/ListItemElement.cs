// Stand-in for the vendor control library (not its code): an item of a list.
namespace Infragistics.Documents.Reports.Report.List
{
	internal class ListItemElement : ContainerElement, IListItem
	{
	}
}
