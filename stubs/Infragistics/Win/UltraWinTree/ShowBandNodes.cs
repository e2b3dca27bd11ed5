// Stand-in for the vendor control library (not its code): when a bound tree shows a node for each child band.
namespace Infragistics.Win.UltraWinTree
{
	public enum ShowBandNodes
	{
		Default,
		Always,
		Never,
		Hide,
	}
}
