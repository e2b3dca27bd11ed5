// Stand-in for the vendor control library (not its code): how a progress bar draws its fill (the segmented styles cut it into blocks; Segmented shows whole blocks only).
namespace Infragistics.Win.UltraWinProgressBar
{
	public enum ProgressBarStyle
	{
		Default,
		Continuous,
		Segmented,
		SegmentedPartial,
		Office2007Continuous,
	}
}
