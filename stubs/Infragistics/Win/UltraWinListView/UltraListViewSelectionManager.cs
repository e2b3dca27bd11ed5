// Stand-in for the vendor control library (not its code): what is selected in the list view.
namespace Infragistics.Win.UltraWinListView
{
	internal class UltraListViewSelectionManager
	{
		/// <summary>The column whose header was pressed.</summary>
		public UltraListViewColumnBase SelectedColumn { get; set; }
	}
}
