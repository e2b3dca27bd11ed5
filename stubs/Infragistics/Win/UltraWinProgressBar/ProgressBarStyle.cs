// Stand-in for the vendor control library (not its code): how a progress bar draws its fill.
namespace Infragistics.Win.UltraWinProgressBar
{
	public enum ProgressBarStyle
	{
		Default,
	}
}
