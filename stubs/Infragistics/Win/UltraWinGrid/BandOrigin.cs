// Stand-in for the vendor control library (not its code): points of a band that its extents are measured from.
namespace Infragistics.Win.UltraWinGrid
{
	public enum BandOrigin
	{
		PreRowArea,
		RowSelector,
		RowCellArea
	}
}
