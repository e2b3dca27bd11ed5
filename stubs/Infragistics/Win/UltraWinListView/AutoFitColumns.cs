// Stand-in for the vendor control library (not its code): how the details view fits its columns to its width.
namespace Infragistics.Win.UltraWinListView
{
	public enum AutoFitColumns
	{
		None,
		ResizeAllColumns,
		Default
	}
}
