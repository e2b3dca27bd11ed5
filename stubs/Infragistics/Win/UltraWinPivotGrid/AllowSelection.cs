// Stand-in for the vendor control library (not its code): how many items of an area the user may select.
namespace Infragistics.Win.UltraWinPivotGrid
{
	public enum AllowSelection
	{
		None,
		Single,
		Extended,
	}
}
