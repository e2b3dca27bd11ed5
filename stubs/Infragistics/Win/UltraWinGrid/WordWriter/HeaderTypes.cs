// Stand-in for the vendor control library (not its code): the kinds of headers the Word writer writes.
namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public enum HeaderTypes
	{
		BandHeader,
		GroupHeader,
		ColumnHeader
	}
}
