// Stand-in for the vendor control library (not its code): the sort orders offered for a level of the sort dialog.
namespace Infragistics.Controls.Grids.Core.Dialogs
{
	public enum SortDirectionWithCustomListOptions
	{
		Ascending,
		Descending,
		AscendingCustomList,
		DescendingCustomList,
	}
}
