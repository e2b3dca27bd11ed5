// Stand-in for the vendor control library (not its code): whether rows show the indicator that fixes them.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FixedRowIndicator
	{
		Default,
		None,
		Button,
	}
}
