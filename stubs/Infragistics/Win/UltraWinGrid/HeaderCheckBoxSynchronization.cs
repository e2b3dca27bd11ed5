// Stand-in for the vendor control library (not its code): which cells a column header's check box checks (those of the band, of each rows collection, or none).
namespace Infragistics.Win.UltraWinGrid
{
	public enum HeaderCheckBoxSynchronization
	{
		Default,
		Band,
		RowsCollection,
		None
	}
}
