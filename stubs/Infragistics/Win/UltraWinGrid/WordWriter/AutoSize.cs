// Stand-in for the vendor control library (not its code): how the Word writer sizes columns or rows to their content.
namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public enum AutoSize
	{
		SizeColumnsToContent,
		SizeRowsToContent
	}
}
