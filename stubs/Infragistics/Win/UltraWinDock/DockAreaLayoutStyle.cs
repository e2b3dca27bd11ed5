// Stand-in for the vendor control library (not its code): how a dock manager arranges its dock areas along the host's edges.
namespace Infragistics.Win.UltraWinDock
{
	public enum DockAreaLayoutStyle
	{
		Default,
		SeparateDockAreas,
		FillContainer,
	}
}
