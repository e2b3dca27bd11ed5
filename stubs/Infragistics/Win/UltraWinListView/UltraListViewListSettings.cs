// Stand-in for the vendor control library (not its code): the settings of the List view.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewListSettings : UltraListViewViewSettingsBase
	{
		public bool MultiColumn { get; set; }

		/// <summary>0 means 200 pixels, a negative width the automatic width.</summary>
		public int ColumnWidth { get; set; }
	}
}
