// Stand-in for the vendor control library (not its code): how a tree fits its node columns to its width.
namespace Infragistics.Win.UltraWinTree
{
	public enum AutoFitColumns
	{
		Default,
		None,
		ResizeAllColumns,
		All,
		Disabled = None,
	}
}
