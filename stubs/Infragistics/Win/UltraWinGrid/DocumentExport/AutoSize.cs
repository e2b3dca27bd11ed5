// Stand-in for the vendor control library (not its code): how the document exporter sizes columns and rows to their content.
namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public enum AutoSize
	{
		SizeColumnsAndRowsToContent,
		SizeColumnsToContent,
		SizeRowsToContent
	}
}
