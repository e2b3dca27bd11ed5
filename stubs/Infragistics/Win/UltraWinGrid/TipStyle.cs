// Stand-in for the vendor control library (not its code): when a tool tip shows.
namespace Infragistics.Win.UltraWinGrid
{
	public enum TipStyle
	{
		Default,
		Show,
		Hide,
	}
}
