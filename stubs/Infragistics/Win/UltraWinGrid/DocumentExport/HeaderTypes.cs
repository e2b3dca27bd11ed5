// Stand-in for the vendor control library (not its code): the kinds of headers the document exporter writes.
namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public enum HeaderTypes
	{
		BandHeader,
		GroupHeader,
		ColumnHeader
	}
}
