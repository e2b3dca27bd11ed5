// Stand-in for the vendor control library (not its code): how grid items can be selected.
namespace Infragistics.Win.UltraWinGrid
{
	public enum SelectType
	{
		Default,
		None,
		Single,
		Extended
	}
}
