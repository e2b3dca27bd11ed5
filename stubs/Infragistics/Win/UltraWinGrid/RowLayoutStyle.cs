// Stand-in for the vendor control library (not its code): how a band lays out its columns (plain, or in groups).
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowLayoutStyle
	{
		None,
		GroupLayout,
		ColumnLayout
	}
}
